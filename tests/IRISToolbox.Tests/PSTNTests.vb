''' <summary>
''' Checks the PSTN tab. The ARC main number and the audio level load, can be edited, are written as
''' %P commands and are read back. tabpstnState tracks whether the tab matches the unit, and a
''' number containing letters is refused.
''' </summary>
Public Class PSTNTests
    <Fact>
    Public Sub MainNumberAndAudioAreReadWrittenAndReadBack()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPagePSTN")
            Assert.Equal("01632960001", form.TextBoxPSTNARCNumberMain.Text)
            Assert.Equal("High", form.ComboBoxPSTNAudio.Text)
            Assert.True(CBool(unit.Field("tabpstnState")))

            form.TextBoxPSTNARCNumberMain.Text = "02079460123"
            form.ComboBoxPSTNAudio.SelectedValue = 0
            Assert.False(CBool(unit.Field("tabpstnState")))
            form.ButtonUpdatePSTN.PerformClick()
            unit.WaitIdle()
            Assert.Contains("<- AT%P0=""02079460123""", unit.UnitLog)
            Assert.Contains("<- AT%P2=0", unit.UnitLog)

            form.TextBoxPSTNARCNumberMain.Text = ""
            ' The combo is moved off the written value so that the refresh must restore it, and
            ' the unit's 0 then shows as Low.
            form.ComboBoxPSTNAudio.SelectedValue = 1
            form.ButtonRefreshPSTN.PerformClick()
            unit.WaitIdle()
            Assert.Equal("02079460123", form.TextBoxPSTNARCNumberMain.Text)
            Assert.Equal("Low", form.ComboBoxPSTNAudio.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NumberWithLettersIsRefused()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPagePSTN")
            form.TextBoxPSTNARCNumberMain.Text = "0207ABC0123"
            form.ButtonUpdatePSTN.PerformClick()
            unit.WaitIdle()
            Assert.Contains("Invalid data detected Please check your desired settings and try again", unit.Messages)
            ' Letters fail the phone check, so %P0 is never sent.
            Assert.DoesNotContain("AT%P0=", unit.UnitLog)
        End Using
    End Sub
End Class
