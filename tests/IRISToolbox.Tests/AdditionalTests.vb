''' <summary>
''' Round-trips the Additional tab's export and import. Settings are saved to a temporary file, and
''' the unit's account is then changed without going through the form. Loading the file must write
''' the saved value back and leave the desired and current device records in agreement.
''' </summary>
Public Class AdditionalTests
    <Fact>
    Public Sub ExportedSettingsImportBackOntoTheUnit()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageAdditional")
            Dim file As String = IO.Path.GetTempFileName()
            form.SaveFileDialog.FileName = file
            unit.CallForm("ExportSave")
            Dim exported As String = IO.File.ReadAllText(file)
            Assert.Contains("Unit Account Name / Number: 1234", exported)

            unit.Connection.Comm.SendCommand("AT%i13=""9999""" & vbCrLf, ClsGeneral.ConnectionType.TCP)
            form.OpenFileDialog.FileName = file
            unit.CallForm("ImportLoad")
            Dim log As String = unit.UnitLog
            ' Comparing LastIndexOf with IndexOf proves that the 1234 write came after the 9999
            ' one, not merely that both occurred.
            Assert.True(log.LastIndexOf("<- AT%i13=""1234""") > log.IndexOf("<- AT%i13=""9999"""))
            Dim desired As ClsDeviceInfo = unit.Field("DesiredDeviceInfo")
            Dim current As ClsDeviceInfo = unit.Field("MyDeviceInfo")
            Assert.Equal(current.TelephoneAlarmsMain, desired.TelephoneAlarmsMain)
            Assert.Equal(current.RelayCallNumber(0), desired.RelayCallNumber(0))
            Assert.Equal(current.TamperAlarmMessage, desired.TamperAlarmMessage)
        End Using
    End Sub
End Class
