' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Friend Sub ReturnData(Data As Object)
    End Sub
End Class
