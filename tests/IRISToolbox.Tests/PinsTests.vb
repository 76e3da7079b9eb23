''' <summary>
''' Checks the Pins tab. All 16 pin controls load their numbers, messages and invert flags from the
''' unit, and SIA defaults with every pin inverted are written and read back. A malformed CID
''' message fails validation with a message naming the pin.
''' </summary>
Public Class PinsTests
    <Fact>
    Public Sub PinsAreReadThenSIADefaultsAllInvertedAreWrittenAndReadBack()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPagePins")
            Assert.True(form.InputPinConfiguration16.Visible)
            Assert.Equal("01632960001", form.InputPinConfiguration1.SMSNumber)
            Assert.Equal("Pin 1 restore", form.InputPinConfiguration1.SMSNonCombinedRestoreMessage)
            Assert.True(form.InputPinConfiguration3.InvertPin)
            Assert.False(form.InputPinConfiguration2.InvertPin)
            Assert.Equal(2, form.InputPinConfiguration15.FFNonCombinedAlarmMessage)
            Assert.Equal("13001016", form.InputPinConfiguration16.CIDNonCombinedMessage)

            form.RadioButtonSIAFormat.PerformClick()
            form.ButtonLoadSIA.PerformClick()
            ' LabelInvertAll's click handler is called directly, with the label passed as the
            ' sender.
            unit.CallForm("LabelInvertAll_Click", form.LabelInvertAll, EventArgs.Empty)
            form.ButtonUpdatePins.PerformClick()
            unit.WaitIdle()

            Assert.Contains("<- AT^F16=1", unit.UnitLog)
            Assert.Contains("<- AT^A16=""BA16""", unit.UnitLog)
            ' 65535 has the 16 low bits set, one for each inverted pin.
            Assert.Contains("<- AT%I182=65535", unit.UnitLog)
            ' A reply carrying BR16 shows that the pin 16 restore message was read back from the
            ' unit.
            Assert.Contains("-> BR16|OK|", unit.UnitLog)
            Assert.Equal(InputPinConfiguration.Protocols.SIA, form.InputPinConfiguration16.protocol)
            Assert.Equal("BR16", form.InputPinConfiguration16.SIANonCombinedRestoreMessage)
            Assert.True(form.InputPinConfiguration2.InvertPin)
        End Using
    End Sub

    <Fact>
    Public Sub MalformedCIDMessageIsRefusedWithAMessage()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPagePins")
            form.ButtonLoadCID.PerformClick()
            ' The letter A breaks the digit-only CID format.
            form.InputPinConfiguration1.CIDNonCombinedMessage = "1A001001"
            Assert.False(unit.CallForm("ValidatePinsData"))
            Assert.Contains(unit.Messages, Function(m) m.Contains("Pin 1: invalid CID message"))
        End Using
    End Sub
End Class
