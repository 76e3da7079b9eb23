' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Private Sub RefreshPSTNData()
    End Sub
    Private Sub DisplayPSTNInformation()
    End Sub
    Private Function ValidatePSTNData() As Boolean
        Return False
    End Function
    Private Sub UpdatePSTNData()
    End Sub
End Class
