''' <summary>
''' Drives the relay and panel-interface tabs of FrmConfiguration through UnitHarness and checks two
''' things: the AT write commands the unit logged, and, where they are read back, the window's
''' private MyDeviceInfo values. Each test opens a fresh harness, clicks an update button and waits
''' for background work to finish before reading the log.
''' </summary>
Public Class RelaysTests
    <Fact>
    Public Sub RelaySettingsAreReadEditedWrittenAndReadBack()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageRelays")
            ' These values come from the harness's default seed, so they show that reading works
            ' before anything is edited.
            Assert.Equal("07700900001", form.TextBoxRelayPhoneNumber1.Text)
            Assert.Equal("Closed", form.LabelRelay1.Text)
            Assert.Equal("Open", form.LabelRelay2.Text)

            form.TextBoxRelayPhoneNumber1.Text = "01632960123"
            form.TextBoxRelayActivation1.Text = "BARRIER UP"
            form.cbxPSTNFault.SelectedValue = 3
            form.ButtonUpdateRelays.PerformClick()
            unit.WaitIdle()

            ' Lines starting "<- " in the unit's log are commands it received; here each edited
            ' control maps to one register write.
            Assert.Contains("<- AT%I211=""01632960123""", unit.UnitLog)
            Assert.Contains("<- AT%I221=""BARRIER UP""", unit.UnitLog)
            Assert.Contains("<- AT%I205=3", unit.UnitLog)
            ' MyDeviceInfo is private, so it is read by reflection; index 0 holds relay 1's
            ' values.
            Dim device As ClsDeviceInfo = unit.Field("MyDeviceInfo")
            Assert.Equal("01632960123", device.RelayCallNumber(0))
            Assert.Equal("BARRIER UP", device.RelayActivation(0))
            Assert.Equal(3, device.PSTNFaultRelay)
        End Using
    End Sub

    <Fact>
    Public Sub FireModeIsWrittenBackAndKeepsTheInvertsOfRelaysAAndB()
        ' Extra seed lines override the default seed, since a later line wins.
        Using unit As New UnitHarness("I3=IRIS-4 440", "%T8=7", "%I202=3")
            Dim form = unit.Open("TabPagePanelInterface")
            Assert.Equal(7, CInt(form.ComboBoxExtraFeatures.SelectedValue))
            form.ButtonUpdatePanelInterface.PerformClick()
            unit.WaitIdle()
            Assert.Contains("<- AT%T8=7", unit.UnitLog)

            unit.SelectTab("TabPageRelays")
            form.ButtonUpdateRelays.PerformClick()
            unit.WaitIdle()
            ' The appended newline makes the match exact, so a written value such as 31 would not
            ' pass for 3.
            Assert.Contains("<- AT%I202=3" & Environment.NewLine, unit.UnitLog)
        End Using
    End Sub

    <Fact>
    Public Sub ABadRelayNumberIsRefusedAndNothingIsWritten()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageRelays")
            form.TextBoxRelayPhoneNumber2.Text = "+44 7700 900002"
            form.ButtonUpdateRelays.PerformClick()
            ' The validation message box is closed and recorded by the harness, and waiting for
            ' its text confirms the refusal.
            unit.WaitFor(Function() unit.Messages.Contains("Invalid data detected Please check your desired settings and try again"))
            ' The pattern covers registers %I200 to %I299 and %I300 to %I309, so no relay write of
            ' any kind may appear.
            Assert.DoesNotMatch("<- AT%I(2\d\d|30\d)=", unit.UnitLog)
        End Using
    End Sub
End Class
