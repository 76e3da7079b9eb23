''' <summary>
''' Checks the Alarms tab in three steps. Its fields load from the unit, and an update writes the
''' tamper message and test period as AT commands. A refresh then restores cleared fields from the
''' unit, and a non-numeric test period is refused before anything is sent.
''' </summary>
Public Class AlarmsTests
    <Fact>
    Public Sub TamperMessageAndTestPeriodAreReadWrittenAndReadBack()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageAlarms")
            Assert.Equal("Tamper alarm", form.TextBoxTamperAlarm.Text)
            Assert.Equal("0", form.TextBoxRegularTestAlarm.Text)
            Assert.Equal("Alarm 72", form.TextBoxRS485ConnectionAlarm.Text)

            form.TextBoxTamperAlarm.Text = "Lid forced open"
            form.TextBoxRegularTestAlarm.Text = "12"
            form.ButtonUpdateAlarms.PerformClick()
            unit.WaitIdle()
            Assert.Contains("<- AT^A17=""Lid forced open""", unit.UnitLog)
            Assert.Contains("<- AT%I94=12", unit.UnitLog)

            ' Clearing the box first means the value seen after the refresh can only have come
            ' back from the unit.
            form.TextBoxTamperAlarm.Text = ""
            form.ButtonRefreshAlarms.PerformClick()
            unit.WaitIdle()
            Assert.Equal("Lid forced open", form.TextBoxTamperAlarm.Text)
            Assert.Equal("12", form.TextBoxRegularTestAlarm.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NonNumericTestPeriodIsRefused()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageAlarms")
            form.TextBoxRegularTestAlarm.Text = "ab"
            form.ButtonUpdateAlarms.PerformClick()
            unit.WaitIdle()
            Assert.Contains("Invalid data detected Please check your desired settings and try again", unit.Messages)
            ' The absence of any %I94 write shows that validation runs before any command is sent.
            Assert.DoesNotContain("AT%I94=", unit.UnitLog)
        End Using
    End Sub
End Class
