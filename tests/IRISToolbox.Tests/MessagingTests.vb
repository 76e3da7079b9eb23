''' <summary>
''' Checks the Messaging tab. Numbers and message text load from the unit, and an update sends them
''' as %I3 commands and stores them in MyDeviceInfo. A badly formatted number stops every messaging
''' write.
''' </summary>
Public Class MessagingTests
    <Fact>
    Public Sub MessagingSettingsAreReadEditedWrittenAndReadBack()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageMessaging")
            Assert.Equal("07700900101", form.TextBoxLineFailNumber1.Text)
            Assert.Equal("Alarm call", form.TextBoxAlarmCallMessage.Text)

            form.TextBoxLineFailNumber2.Text = "01632960201"
            form.TextBoxLineFailNumber3.Text = "01632960202"
            form.TextBoxAlarmCallMessage.Text = "Intruder alarm at site"
            form.ButtonUpdateMessages.PerformClick()
            unit.WaitIdle()

            Assert.Contains("<- AT%I312=""01632960201""", unit.UnitLog)
            Assert.Contains("<- AT%I313=""01632960202""", unit.UnitLog)
            Assert.Contains("<- AT%I325=""Intruder alarm at site""", unit.UnitLog)
            Dim device As ClsDeviceInfo = unit.Field("MyDeviceInfo")
            ' The second line-fail box maps to index 1, so the device array is zero-based while
            ' the boxes count from 1.
            Assert.Equal("01632960201", device.MessagingLineFailNumber(1))
            Assert.Equal("01632960202", device.MessagingLineFailNumber(2))
            Assert.Equal("Intruder alarm at site", device.MessagingAlarmCall)
        End Using
    End Sub

    <Fact>
    Public Sub ABadNumberIsRefusedAndNothingIsWritten()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageMessaging")
            form.TextBoxAlarmCallNumber2.Text = "0770 090 0999"
            form.ButtonUpdateMessages.PerformClick()
            unit.WaitFor(Function() unit.Messages.Contains("Invalid data detected Please check your desired settings and try again"))
            ' The spaces make the number invalid. The pattern matches any three-digit %I3
            ' register, so it confirms that no messaging write went out at all.
            Assert.DoesNotMatch("<- AT%I3\d\d=", unit.UnitLog)
        End Using
    End Sub
End Class
