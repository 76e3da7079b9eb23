Partial Public Class FrmConfiguration
    Inherits Form

#Region "Live data"

    ''' <summary>
    ''' Receives the live tabs' data from ClsComms on the UI thread: text for the Diagnostics and
    ''' Event tabs, a screen frame (the bytes after "MMI->") for the Remote MMI tab.
    ''' </summary>
    Friend Sub ReturnData(ByVal Data As Object)

        Try

            Select Case CurrentName

                Case TABNAME_DIAGNOSTICS

                    If Pause = False Then
                        RichTextBoxTerminalScreen.AppendText(Data)
                        ' The oldest text is dropped so the screen never holds more than
                        ' TerminalScreenMaxLength characters.
                        Dim text As String = RichTextBoxTerminalScreen.Text
                        If text.Length > TerminalScreenMaxLength Then
                            RichTextBoxTerminalScreen.Text = text.Substring(text.Length - TerminalScreenMaxLength)
                            RichTextBoxTerminalScreen.SelectionStart = RichTextBoxTerminalScreen.TextLength
                            RichTextBoxTerminalScreen.ScrollToCaret()
                        End If
                    End If

                    ' A capture keeps every line, paused or not.
                    If DiagCapture Then
                        IO.File.AppendAllText(CaptureLocation, Data)
                    End If

                Case TABNAME_EVENT

                    RichTextBoxEventLog.AppendText(Data)

                Case TABNAME_MMI

                    DisplayMMI(Data)

            End Select

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Draws a screen frame: 128 x 64 pixels (256 x 128 when HighRes), rows top to bottom, left to
    ''' right, one bit a pixel, most significant bit first, 1 = pixel on. Each pixel is drawn
    ''' PixelSize wide on a 32-bit bitmap, which TakeScreenshot can draw on.
    ''' </summary>
    Private Sub DisplayMMI(ByVal Frame As Byte())

        Dim columns As Integer = 128
        Dim rows As Integer = 64
        If HighRes Then
            columns = 256
            rows = 128
        End If

        DisplayBuffer = Frame

        Dim screen As New Bitmap(columns * PixelSize, rows * PixelSize)
        Using gr As Graphics = Graphics.FromImage(screen)
            gr.Clear(Color.White)
            For y As Integer = 0 To rows - 1
                For x As Integer = 0 To columns - 1
                    Dim pixel As Integer = y * columns + x
                    If (DisplayBuffer(pixel \ 8) And (&H80 >> (pixel Mod 8))) <> 0 Then
                        gr.FillRectangle(Brushes.Black, x * PixelSize, y * PixelSize, PixelSize, PixelSize)
                    End If
                Next
            Next
        End Using

        If PictureBoxDisplaySmall.Image IsNot Nothing Then PictureBoxDisplaySmall.Image.Dispose()
        PictureBoxDisplaySmall.Image = screen

    End Sub

    ''' <summary>
    ''' Asks the user for a text file to write. Returns "" when the dialog is cancelled. A new
    ''' dialog is used each time, since ButtonExportSave_Click disposes the form's SaveFileDialog.
    ''' </summary>
    Private Function ChooseTextFile(ByVal Title As String) As String

        Using dialog As New SaveFileDialog
            dialog.Title = Title
            dialog.Filter = "Text Documents (*.txt)|*.txt"
            dialog.DefaultExt = ".txt"
            dialog.AddExtension = True
            If dialog.ShowDialog = DialogResult.OK Then
                Return dialog.FileName
            End If
        End Using

        Return ""

    End Function

#End Region

#Region "Diagnostics"

    ''' <summary>
    ''' The diagnostics outputs: the value is what AT%I1 is set to for the output.
    ''' </summary>
    Private Sub FrmConfiguration_LoadDiagnostics(sender As Object, e As EventArgs) Handles Me.Load

        Try
            Dim diagnosticOutputs As New Dictionary(Of Integer, String)
            diagnosticOutputs.Add(1, "General")
            diagnosticOutputs.Add(2, "Alarm Panel Interface")
            diagnosticOutputs.Add(3, "Ethernet")
            diagnosticOutputs.Add(4, "Cellular")
            diagnosticOutputs.Add(5, "PSTN")
            diagnosticOutputs.Add(6, "Alarm Transmission")
            ComboBoxDiagnostic.DataSource = New BindingSource(diagnosticOutputs, Nothing)
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    Private Sub ButtonStartDiagnostics_Click(sender As Object, e As EventArgs) Handles ButtonStartDiagnostics.Click

        Pause = False
        FormLoad = False
        comms.CommandDiagnostics.Add("AT%I1=" & ComboBoxDiagnostic.SelectedValue & vbCrLf)
        comms.EventNewCommand.Set()

    End Sub

    Private Sub PauseDiagnostics_Click(sender As Object, e As EventArgs) Handles PauseDiagnostics.Click

        Pause = True

    End Sub

    Private Sub StopDiagnostics_Click(sender As Object, e As EventArgs) Handles StopDiagnostics.Click

        comms.CommandDiagnostics.Add("AT%I1=0%g8=0" & vbCrLf)
        comms.EventNewCommand.Set()

    End Sub

    Private Sub ButtonStartCapture_Click(sender As Object, e As EventArgs) Handles ButtonStartCapture.Click

        Try
            Dim fileName As String = ChooseTextFile("Diagnostics Capture File")
            If fileName <> "" Then
                CaptureLocation = fileName
                DiagCapture = True
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    Private Sub ButtonStopCapture_Click(sender As Object, e As EventArgs) Handles ButtonStopCapture.Click

        DiagCapture = False

    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click

        Try
            Dim fileName As String = ChooseTextFile("Save Diagnostics")
            If fileName <> "" Then
                IO.File.WriteAllText(fileName, RichTextBoxTerminalScreen.Text)
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click, ClearAllToolStripMenuItem.Click

        RichTextBoxTerminalScreen.Clear()

    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click

        Try
            If RichTextBoxTerminalScreen.TextLength > 0 Then
                Clipboard.SetText(RichTextBoxTerminalScreen.Text)
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    Private Sub ButtonRefreshDiagnostics_Click(sender As Object, e As EventArgs) Handles ButtonRefreshDiagnostics.Click

        RefreshPage()

    End Sub

#End Region

#Region "Remote MMI"

    ''' <summary>
    ''' Sends the remote screen start line again, so the unit sends its screen again.
    ''' </summary>
    Private Sub ButtonRefreshMMI_Click(sender As Object, e As EventArgs) Handles ButtonRefreshMMI.Click

        If HighRes = False Then
            comms.CommandMMI.Add("ATE0%I1=31%I41=0%i30=63%g8=0&T35=:ZP&T35=:ZU")
        Else
            comms.CommandMMI.Add("ATE0%I1=132%I41=0%i30=63%g8=0&T35=:ZP&T35=:ZU")
        End If
        comms.EventNewCommand.Set()

    End Sub

#End Region

#Region "Event log"

    Private Sub btnSaveEventLog_Click(sender As Object, e As EventArgs) Handles btnSaveEventLog.Click

        Try
            Dim fileName As String = ChooseTextFile("Save Event Log")
            If fileName <> "" Then
                IO.File.WriteAllText(fileName, RichTextBoxEventLog.Text)
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

#End Region

End Class
