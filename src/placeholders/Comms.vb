' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Private Sub RefreshConnectionData()
    End Sub
    Private Sub DisplayConnectionInformation()
    End Sub
    Private Sub DisplayConnectionStatus()
    End Sub
End Class
