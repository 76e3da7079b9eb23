Imports IRISToolbox.ClsDeviceInfo

Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The guards run in order: the typed old password must equal MyDeviceInfo.PasswordCurrent, the
    ''' new one must fit the length range, and it must match the confirmation. Only then is AT%M1
    ''' sent, and the stored passwords change only when the reply contains OK.
    ''' </summary>
    Private Sub ButtonChangePassword_Click(sender As Object, e As EventArgs) Handles ButtonChangePassword.Click
        Try
            If TextBoxOldPassword.Text = MyDeviceInfo.PasswordCurrent Then
                ' Accepted lengths are 6 to 31 characters, measured before Trim; a 32-character
                ' entry gets the same length message as a 5-character one.
                If (TextBoxNewPassword.Text.Length >= 6 And TextBoxNewPassword.Text.Length < 32) Then
                    If TextBoxNewPassword.Text = TextBoxConfirmPassword.Text Then
                        ' The trimmed password is sent in quotes, so abcdef goes out as
                        ' AT%M1="abcdef" followed by CR LF.
                        ReceiveData = comms.SendCommand("AT%M1=""" & Trim(TextBoxNewPassword.Text) & """" + vbCr + vbLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                        ' OK is tested before ERROR, so a reply that contains both counts as
                        ' accepted. InStr on a Nothing reply returns 0, so a missing reply falls
                        ' to the last branch.
                        If InStr(ReceiveData, "OK") > 0 Then
                            ' The old value is kept in PasswordOld before PasswordCurrent is
                            ' overwritten; later password checks send the new, trimmed value.
                            MyDeviceInfo.PasswordOld = MyDeviceInfo.PasswordCurrent
                            MyDeviceInfo.PasswordCurrent = Trim(TextBoxNewPassword.Text)
                            MsgBox("New Password Accepted!")
                            TextBoxOldPassword.Text = ""
                            TextBoxNewPassword.Text = ""
                            TextBoxConfirmPassword.Text = ""
                        ElseIf InStr(ReceiveData, "ERROR") > 0 Then
                            MsgBox("New Password not accepted!")
                            TextBoxNewPassword.Text = ""
                            TextBoxConfirmPassword.Text = ""
                        Else
                            ' The reply held neither OK nor ERROR, so the text boxes keep their
                            ' contents and the user can retry at once.
                            MsgBox("The unit was unable to confirm the new password, please try again!")
                        End If
                    Else
                        MsgBox("New Password does not match the confirmation password!")
                        TextBoxNewPassword.Text = ""
                        TextBoxConfirmPassword.Text = ""
                    End If
                Else
                    MsgBox("New Password must be 6 or more characters in length!")
                    TextBoxNewPassword.Text = ""
                    TextBoxConfirmPassword.Text = ""
                End If
            Else
                MsgBox("Old Password not correct!")
                TextBoxOldPassword.Text = ""
                TextBoxNewPassword.Text = ""
                TextBoxConfirmPassword.Text = ""
            End If
        Catch ex As Exception
            ' Errors are only logged, with an empty message; the user sees no box.
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub ButtonDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDefault.Click
        Try
            If MsgBox("All settings will be lost!  Are you sure you wish to proceed?", MsgBoxStyle.OkCancel, "Default Unit?") = MsgBoxResult.Ok Then
                'default
                If ((MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.Serial) Or Not Features.IsTouchNG) Then
                    ' AT&F9 is used on a Serial link or for any unit that is not TouchNG; only a
                    ' TouchNG unit on USB or TCP gets AT&F10. Alt_USB shares Serial's value 1, so
                    ' it also takes AT&F9.
                    ReceiveData = comms.SendCommand("AT&F9" + vbCr + vbLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                Else
                    ReceiveData = comms.SendCommand("AT&F10" + vbCr + vbLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                End If

                ' If SendCommand returns Nothing, Contains throws and the Catch logs it without
                ' showing the user a message.
                If ReceiveData.Contains("OK") Then
                ' Mirrors the unit's reset in the local copy for the fields listed here; every
                ' other field keeps the value last read.
                With MyDeviceInfo
                    'default the variables back to their original values
                    .UnitIP = ""
                    .SubnetMask = ""
                    .GatewayIP = ""
                    .MACAddress = ""
                    .UnitEth2IP = ""
                    .Eth2ClientIP = ""
                    .Account = ""
                    .ARCIP = ""
                    .GPRSUser = ""
                    .GPRSPassword = ""
                    .GPRSAPN = ""

                    .ISDNMode = ISDNModes.NA
                    .ISDNMSNNumber = ""
                    .FailRelays = FailRelayOptions.NA
                    .EthRelay = False
                    .ISDNRelay = False
                    .PSTNRelay = False
                    .GSMRelay = False
                    .AlarmOveride = False
                    .RelayStatus = 0
                    .RelaySettings = 0

                    ' All sixteen pin formats become SMS, unlike a freshly created ClsDeviceInfo,
                    ' whose entries are FF.
                    .AlarmFormat = New AlarmProtocols() {AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS, AlarmProtocols.SMS}
                    ' New arrays replace the old ones rather than clearing them, so anything still
                    ' holding an old array keeps its former entries; the new String entries are
                    ' Nothing.
                    .AlarmCallNumber = New String(15) {}
                    .AlarmMessage = New String(15) {}
                    .RelayCallNumber = New String(6) {}
                    .RelayActivation = New String(6) {}
                    .RelayDeactivation = New String(6) {}
                    .PinTamperResult = 0
                    .PinTamperMonitor = New Boolean(15) {}

                    .MessagingLineFail = ""
                    .MessagingLineRestore = ""
                    .MessagingAlarmCall = ""
                    .MessagingLineFailNumber = New String(3) {}
                    .MessagingAlarmCallNumber = New String(3) {}
                    ' CheckPassword sends PasswordCurrent in AT%M2, so this literal is what a
                    ' later check would send.
                    .PasswordCurrent = "factory default"
                End With

                    MsgBox("Default successful, configuration window will close.")
                    ' The form closes only after a confirmed default; on any other reply it stays
                    ' open with the data it had.
                    Me.Close()
                Else
                    MsgBox("The unit was unable to confirm the the success of the Default, please check your settings!")
                End If
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    'Let's the user reset just the security key if it has been set in error
    Private Sub ButtonDefaultKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDefaultKey.Click
        Try
            If MsgBox("Security key will be defaulted!  Are you sure you wish to proceed?", MsgBoxStyle.OkCancel, "Default Key?") = MsgBoxResult.Ok Then
                'default
                ReceiveData = comms.SendCommand("AT&F11" + vbCr + vbLf, CShort(MyConnectionInfo.ConnectionType), True, 200)

                ' Only AT&F11 is sent; unlike the full default, MyDeviceInfo and the form are left
                ' as they are.
                If ReceiveData.Contains("OK") Then
                    MsgBox("Default successful")
                Else
                    MsgBox("The unit was unable to confirm the the success of the Default, please try again!")
                End If
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub Buttonreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonreset.Click
        Try
            If MsgBox("Warning! Connection will be lost!  Are you sure you wish to proceed?", MsgBoxStyle.OkCancel, "Reset Unit?") = MsgBoxResult.Ok Then
                ' The reply is stored but not inspected, and the form closes whatever the unit
                ' answers.
                ReceiveData = comms.SendCommand("AT&T15" + vbCr + vbLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                Me.Close()
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub ButtonExportSave_Click(sender As Object, e As EventArgs) Handles ButtonExportSave.Click
        Try
            ' Warns only when a tab that DisplayTab would show, among communications, alarms,
            ' relays and SMS, has its State flag False; tabs that DisplayTab hides never block the
            ' export. Cancel ends the handler and OK goes on.
            If (DisplayTab(tabcomms) AndAlso (Not tabcommsState)) OrElse (DisplayTab(tabalarms) AndAlso (Not tabalarmsState)) OrElse (DisplayTab(tabrelays) AndAlso (Not tabrelaysState)) OrElse (DisplayTab(tabSMS) AndAlso (Not tabSMSState)) Then
                If MsgBox("Terminal details are not current, we recommend you check your settings before exporting the data. Press OK to Ignore this message.", MsgBoxStyle.OkCancel, "Data Not Current") = MsgBoxResult.Cancel Then
                    Return
                End If
            End If
            ' DateString gives the current date as MM-dd-yyyy, so Account 1234 yields
            ' Export_1234_MM-dd-yyyy filled with today's digits; an empty Account leaves a double
            ' underscore.
            SaveFileDialog.FileName = "Export_" & MyDeviceInfo.Account & "_" & DateString
            SaveFileDialog.Title = "Export Terminal Configuration File"
            SaveFileDialog.Filter = "Text Documents (*.txt)|*.txt"
            SaveFileDialog.FilterIndex = 1
            ' CreatePrompt makes the dialog ask before it accepts a file name that does not exist
            ' yet.
            SaveFileDialog.CreatePrompt = True
            If SaveFileDialog.ShowDialog = DialogResult.OK Then
                ' The chosen path goes into TextBoxExportDestination before ExportSave runs;
                ' neither happens when the dialog is cancelled.
                TextBoxExportDestination.Text = SaveFileDialog.FileName
                ExportSave()
            End If
            ' Reached after both OK and Cancel, but skipped when ExportSave throws.
            SaveFileDialog.Dispose()
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    'Dims the openfiledialog box for the user, and calls the appropriate function
    Private Sub ButtonImportLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonImportLoad.Click
        Try
            OpenFileDialog.FileName = ""
            ' Cancelling returns before the location box, ImportLoad or the closing message are
            ' touched.
            If OpenFileDialog.ShowDialog() <> DialogResult.OK Then
                Return
            End If
            ' The path is placed in TextBoxImportLocation before ImportLoad is called.
            TextBoxImportLocation.Text = OpenFileDialog.FileName
            ImportLoad()
            SaveFileDialog.Dispose()

            ' The message is shown and the form closed whenever ImportLoad returns without
            ' throwing; an exception skips both and keeps the form open.
            MsgBox("Settings downloaded, configuration window will close.")
            Me.Close()

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub ButtonServiceModeContinue_Click(sender As Object, e As EventArgs) Handles ButtonServiceModeContinue.Click
        ' Builds AT%I98=<n> from the radio buttons, tested in this order; when none of the first
        ' three is checked, the standard mode is chosen.
        Dim cmd As String = "AT%I98="
        If RadioButtonTelraTixConnect.Checked Then
            cmd &= ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT_MQTT.ToString()
            ' ServiceMode is updated along with the command text, before the unit's reply is
            ' known.
            MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT_MQTT
        ElseIf RadioButtonTelraTixLinkSim.Checked Then
            cmd &= ClsDiallerFeatures.SERVICE_MODE_LINK_SIM.ToString()
            MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_LINK_SIM
        ElseIf RadioButtonIRISEsim.Checked Then
            cmd &= ClsDiallerFeatures.SERVICE_MODE_IRIS_ESIM.ToString()
            MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_IRIS_ESIM
        Else
            cmd &= ClsDiallerFeatures.SERVICE_MODE_IRIS_STANDARD.ToString()
            MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_IRIS_STANDARD
        End If
        cmd &= vbCrLf
        ' The reply is not checked; the tabs are rebuilt and the communications tab opened
        ' regardless.
        ReceiveData = comms.SendCommand(cmd, CShort(MyConnectionInfo.ConnectionType), True, 200)

        ' DynamicTabs(1) inserts the pages that DisplayTab allows and removes the welcome page, so
        ' the communications page exists by the time the next line selects it.
        DynamicTabs(1)
        TabControl.SelectedTab = TabControl.TabPages(TABNAME_COMMUNICATIONS)
    End Sub

    'Checks to see if the password supplied by the user on the frmwelcome screen is correct.
    Private Function CheckPassword() As Boolean
        Dim count As Integer
        Dim line As String = ""

        Try
            ' Any link other than USB (value 0), that is Serial, Alt_USB or TCP, skips the check
            ' and counts as a pass.
            If MyConnectionInfo.ConnectionType <> 0 Then
                Return True
            End If

            'Loops to allow for errors introduced by the USR, as a workaround implemented a comms.Open in comms.SendCommand for the USR
            'resets the comport every time.
            With comms
                ' Up to 11 attempts (0 to 10). A reply of Nothing, of two characters or fewer such
                ' as a bare CR LF, or one containing ERROR is retried; the first other reply ends
                ' the loop.
                For count = 0 To 10
                    ' PasswordCurrent is placed between quotes, so abcdef becomes %M2="abcdef" in
                    ' the line sent.
                    line = .SendCommand("ATE0V1%I1=0%M2=""" & MyDeviceInfo.PasswordCurrent & """" + vbCr + vbLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    If line = Nothing Then
                        Continue For
                    End If
                    If line.Length <= 2 Then
                        Continue For
                    End If
                    If line.Contains("ERROR") Then
                        Continue For
                    End If

                    Exit For
                Next

                ' After the loop, line holds the last reply. OK wins over ERROR, and 11 ERROR
                ' replies set PasswordOK to False. A reply with neither reaches End Function and
                ' returns False without touching PasswordOK. If every attempt gave Nothing,
                ' Contains throws and the Catch returns True.
                If line.Contains("OK") Then
                    MyDeviceInfo.PasswordOK = True
                    Return True

                ElseIf line.Contains("ERROR") Then
                    MyDeviceInfo.PasswordOK = False
                    Return False
                End If
            End With
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            Return True 'We got no response so might be older model, proceed regardless.
        End Try
    End Function

    ''' <summary>
    ''' Puts the welcome page back at index 0 if it was removed and selects it by the key
    ''' TABNAME_PASSWORD, then removes each feature page that is present.
    ''' </summary>
    Private Sub PasswordFail()
        MsgBox("Password Error, Please re-enter")
        'reset the tabs back to original state
        If Not TabControl.Contains(tabwelcome) Then
            TabControl.TabPages.Insert(0, tabwelcome)
        End If
        ' The selection is made before the removals, so none of the pages removed below is the
        ' selected one when it goes.
        TabControl.SelectedTab = TabControl.TabPages(TABNAME_PASSWORD)
        If TabControl.Contains(tabservicemode) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_SERVICEMODE))
        End If

        If TabControl.Contains(tabcomms) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_COMMUNICATIONS))
        End If
        If TabControl.Contains(tabdc09tx) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_DC09TX))
        End If
        If TabControl.Contains(tabpanel) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_PANELINTERFACE))
        End If

        If TabControl.Contains(tabalarms) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_ALARMS))
        End If
        If TabControl.Contains(tabpins) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_PINS))
        End If
        If TabControl.Contains(tabpstn) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_PSTN))
        End If
        If TabControl.Contains(tabrelays) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_RELAYS))
        End If
        If TabControl.Contains(tabSMS) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_SMS))
        End If

        If TabControl.Contains(tabDiagnostics) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_DIAGNOSTICS))
        End If
        If TabControl.Contains(tabMMI) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_MMI))
        End If
        If TabControl.Contains(tabAdditional) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_ADDITIONAL))
        End If
        If TabControl.Contains(tabEvent) Then
            TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_EVENT))
        End If
    End Sub

    ''' <summary>
    ''' Removes every "OK" anywhere in the text, even inside other words (TOKEN becomes TEN), then
    ''' trims and passes the result to validation.RemoveBadData. The caller's string is replaced
    ''' ByRef; if data is Nothing, Replace throws, the error is logged and data stays Nothing.
    ''' </summary>
    Private Sub CleanResponse(ByRef data As String, Optional ByVal ReplaceorRemove As Boolean = True)
        Try
            data = data.Replace("OK", "")
            data = validation.RemoveBadData(Trim(data), ReplaceorRemove)
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    'Based on the passed argument will remove or put back the relevant tabs
    Private Sub DynamicTabs(Action As Short)
        ' Action 0 removes every feature page and leaves the welcome page; Action 1 adds the pages
        ' DisplayTab allows and drops the welcome page; any other value does nothing.
        Try
            If Action = 0 Then
                If TabControl.Contains(tabservicemode) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_SERVICEMODE))
                End If
                If TabControl.Contains(tabcomms) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_COMMUNICATIONS))
                End If
                If TabControl.Contains(tabdc09tx) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_DC09TX))
                End If
                If TabControl.Contains(tabpanel) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_PANELINTERFACE))
                End If
                If TabControl.Contains(tabalarms) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_ALARMS))
                End If
                If TabControl.Contains(tabpins) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_PINS))
                End If
                If TabControl.Contains(tabpstn) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_PSTN))
                End If
                If TabControl.Contains(tabrelays) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_RELAYS))
                End If
                If TabControl.Contains(tabSMS) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_SMS))
                End If
                If TabControl.Contains(tabDiagnostics) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_DIAGNOSTICS))
                End If
                If TabControl.Contains(tabMMI) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_MMI))
                End If
                If TabControl.Contains(tabAdditional) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_ADDITIONAL))
                End If
                If TabControl.Contains(tabEvent) Then
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_EVENT))
                End If
            ElseIf Action = 1 Then
                ' Index 1 is just after the welcome page at 0. i advances only when a page is
                ' inserted, so newly inserted pages follow the order of these checks.
                Dim i As Short = 1
                If DisplayTab(tabcomms) AndAlso (Not TabControl.Contains(tabcomms)) Then
                    TabControl.TabPages.Insert(i, tabcomms)
                    i = i + 1
                End If
                If DisplayTab(tabdc09tx) AndAlso (Not TabControl.Contains(tabdc09tx)) Then
                    TabControl.TabPages.Insert(i, tabdc09tx)
                    i = i + 1
                End If
                If DisplayTab(tabpanel) AndAlso (Not TabControl.Contains(tabpanel)) Then
                    TabControl.TabPages.Insert(i, tabpanel)
                    i = i + 1
                End If
                If DisplayTab(tabalarms) AndAlso (Not TabControl.Contains(tabalarms)) Then
                    TabControl.TabPages.Insert(i, tabalarms)
                    i = i + 1
                End If
                If DisplayTab(tabpins) AndAlso (Not TabControl.Contains(tabpins)) Then
                    TabControl.TabPages.Insert(i, tabpins)
                    i = i + 1
                End If
                If DisplayTab(tabpstn) AndAlso (Not TabControl.Contains(tabpstn)) Then
                    TabControl.TabPages.Insert(i, tabpstn)
                    i = i + 1
                End If
                If DisplayTab(tabrelays) AndAlso (Not TabControl.Contains(tabrelays)) Then
                    TabControl.TabPages.Insert(i, tabrelays)
                    i = i + 1
                End If
                ' SMS additionally needs Features.SmsDisabled to be False.
                If (DisplayTab(tabSMS) AndAlso (Not TabControl.Contains(tabSMS))) And (Features.SmsDisabled = False) Then
                    TabControl.TabPages.Insert(i, tabSMS)
                    i = i + 1
                End If
                ' Diagnostics bypasses DisplayTab and is always added.
                If (Not TabControl.Contains(tabDiagnostics)) Then
                    TabControl.TabPages.Insert(i, tabDiagnostics)
                End If
                ' Unlike the other pages, i moves on even when Diagnostics was already present.
                ' For example, with no conditional page allowed and none present, communications
                ' and DC09 take 1 and 2, Diagnostics 3, and MMI, if allowed, 4.
                i = i + 1
                If (DisplayTab(tabMMI) AndAlso (Not TabControl.Contains(tabMMI))) Then
                    TabControl.TabPages.Insert(i, tabMMI)
                    i = i + 1
                End If
                If (DisplayTab(tabAdditional) AndAlso (Not TabControl.Contains(tabAdditional))) Then
                    TabControl.TabPages.Insert(i, tabAdditional)
                    i = i + 1
                End If
                If (DisplayTab(tabEvent) AndAlso (Not TabControl.Contains(tabEvent))) Then
                    TabControl.TabPages.Insert(i, tabEvent)
                    i = i + 1
                    ' The cancel-log button's visibility is set only in this branch, when the
                    ' event page is inserted.
                    btnCancelLog.Visible = DiallerFirmwareGreaterThanOrEqualTo("2.9.0")
                End If
                If TabControl.Contains(tabwelcome) Then
                    ' Mono raises no SelectedIndexChanged when the selected page is removed: move off it first.
                    TabControl.SelectedIndex = 1
                    ' The welcome page is stored under the key TABNAME_PASSWORD, so this removes
                    ' it.
                    TabControl.TabPages.Remove(TabControl.TabPages(TABNAME_PASSWORD))
                End If
                ' The window is enlarged after Action 1 only; Action 0 leaves its size as it is.
                Me.Size = New System.Drawing.Size(1150, 790)
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    '==============================================================================
    'Determines if the Tab's contents need to be displayed as not every unit has 
    'every function.  Addded or removed as the terminal responds
    '===============================================================================
    Function DisplayTab(ByVal Tab As TabPage) As Boolean
        ' Decides by the page's Name, not by the object, so any page named with one of these
        ' constants is treated the same way.
        Dim name As String = Tab.Name
        Select Case name
            ' These pages, including the welcome page under TABNAME_PASSWORD, are shown for every
            ' unit.
            Case TABNAME_SERVICEMODE, TABNAME_ADDITIONAL, TABNAME_PASSWORD, TABNAME_COMMUNICATIONS, TABNAME_DC09TX, TABNAME_DIAGNOSTICS
                Return True
            Case TABNAME_PANELINTERFACE
                ' Needs a touch or TouchNG unit and at least one of the listed ports.
                If (Features.IsTouch OrElse Features.IsTouchNG) AndAlso (Features.HasDialPort OrElse Features.HasComPort OrElse Features.HasRS485Port OrElse Features.HasRS232Port1 OrElse Features.HasRS232Port2) Then
                    Return True
                Else
                    Return False
                End If
            Case TABNAME_ALARMS
                ' Alarms, pins and relays share one rule: a touch or TouchNG unit that is not
                ' 74xx.
                If (Features.IsTouch Or Features.IsTouchNG) AndAlso (Not Features.Is74xx) Then
                    Return True
                Else
                    Return False
                End If
            Case TABNAME_PINS
                If (Features.IsTouch Or Features.IsTouchNG) AndAlso (Not Features.Is74xx) Then
                    Return True
                Else
                    Return False
                End If
            Case TABNAME_PSTN
                If Features.Is4xx And (Features.IsTouch Or Features.IsTouchNG) Then
                    Return True
                Else
                    Return False
                End If
            Case TABNAME_RELAYS
                If (Features.IsTouch Or Features.IsTouchNG) AndAlso (Not Features.Is74xx) Then
                    Return True
                Else
                    Return False
                End If
            Case TABNAME_SMS
                ' SMS depends only on GPRS and on not being 74xx; no touch unit is required here,
                ' and DynamicTabs adds the SmsDisabled check.
                If (Not Features.Is74xx) AndAlso Features.GPRS Then
                    Return True
                Else
                    Return False
                End If
            Case TABNAME_EVENT
                If Features.IsTouchNG Then
                    Return True
                Else
                    Return False
                End If
            Case TABNAME_MMI
                ' MMI is shown only on USB or TCP; Serial and Alt_USB share value 1, so both hide
                ' it.
                If (MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.USB) Or (MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.TCP) Then
                    Return True
                Else
                    Return False
                End If
            Case Else
                Return False
        End Select
    End Function

    Private Sub RegularPoll()
        Try
            With comms 'Periodically poll the unit so that it knows we are connected
                ' Sends a bare AT. An OK reply resets pollcount to 0 and any other reply adds 1,
                ' so pollcount counts consecutive failed polls.
                ReceiveData = .SendCommand("AT" + vbCr + vbLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                If ReceiveData.Contains("OK") Then
                    ' ReceiveData is shared by the form's handlers and is overwritten by each
                    ' poll.
                    CleanResponse(ReceiveData, False)
                    pollcount = 0
                Else
                    pollcount += 1
                End If
            End With
        Catch ex As Exception
            ' A Nothing reply makes Contains throw and lands here, so pollcount is not incremented
            ' for that poll.
            log.ErrorLogging(ex, "")
        End Try
    End Sub

End Class
