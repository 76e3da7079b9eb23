' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Private Sub DisplayPanelInterfaceInformation()
    End Sub
    Private Function ValidatePanelInterfaceData() As Boolean
        Return False
    End Function
    Private Sub RefreshPanelInterfaceStatus()
    End Sub
End Class
