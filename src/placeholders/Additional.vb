' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Private Sub ExportSave()
    End Sub
End Class
