' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Private Sub RefreshRelayData()
    End Sub
    Private Sub RefreshRelayStatus()
    End Sub
    Private Function ValidateRelayData() As Boolean
        Return False
    End Function
    Private Sub UpdateRelayData()
    End Sub
End Class
