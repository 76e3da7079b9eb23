Imports System.Drawing

Public Class LiveTabsTests
    <Fact>
    Public Sub DiagnosticsShowsTheChosenOutputAndAnswersTheCommandEntry()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageDiagnostics")
            ' Handlers are called directly by name, and the test polls the terminal with WaitFor
            ' instead of asserting at once.
            unit.CallForm("ButtonStartDiagnostics_Click", Nothing, EventArgs.Empty)
            unit.WaitFor(Function() form.RichTextBoxTerminalScreen.Text.Contains(" DIAG1 ETH "))
            Assert.Contains("<- AT%I1=1", unit.UnitLog)

            form.cbxCommandEntry.Text = "ATI3"
            ' Pressing Enter in the command box sends its text, and the unit's ATI3 reply carries
            ' the model name the test waits for.
            unit.CallForm("ComboBox3_KeyUp", Nothing, New KeyEventArgs(Keys.Enter))
            unit.WaitFor(Function() form.RichTextBoxTerminalScreen.Text.Contains("Iris Touch 440 NG"))
        End Using
    End Sub

    <Fact>
    Public Sub RemoteScreenFrameIsDrawnAtPixelSize()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageRemoteMMI")
            unit.WaitFor(Function() form.PictureBoxDisplaySmall.Image IsNot Nothing)
            Dim screen As Bitmap = form.PictureBoxDisplaySmall.Image
            ' The frame is 256 by 128, with one bitmap pixel for each screen pixel.
            Assert.Equal(New Size(256, 128), screen.Size)
            ' The first text row starts two pixels down: the top bar of the "I" of the unit's name.
            Assert.Equal(Color.White.ToArgb, screen.GetPixel(0, 0).ToArgb)
            Assert.Equal(Color.Black.ToArgb, screen.GetPixel(1, 5).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub EventLogRefreshListsTheUnitsEvents()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPageEvent")
            ' Refresh is invoked through the button handler. Waiting for the pin 1 entry gives the
            ' list time to fill before the power-up line is checked.
            unit.CallForm("btnRefreshLog_Click", Nothing, EventArgs.Empty)
            unit.WaitFor(Function() form.RichTextBoxEventLog.Text.Contains("Pin 1 restore"))
            Assert.Contains("01/01/2024 08:00:00 Power up", form.RichTextBoxEventLog.Text)
        End Using
    End Sub
End Class
