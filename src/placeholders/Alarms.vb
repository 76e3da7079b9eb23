' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Private Sub RefreshAlarmData()
    End Sub
    Private Sub DisplayAlarmInformation()
    End Sub
    Private Sub DisplayAlarmStatus()
    End Sub
    Private Function ValidateAlarmsData() As Boolean
        Return False
    End Function
End Class
