' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Private Sub RefreshMessagingData()
    End Sub
    Private Sub DisplayMessagingInformation()
    End Sub
    Private Function ValidateMessagingData() As Boolean
        Return False
    End Function
    Private Sub UpdateMessagingData()
    End Sub
End Class
