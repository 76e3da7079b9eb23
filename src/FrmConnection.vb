' Lists the connectable devices in a ListView and opens a configuration window for the row the
' user picks. Each row holds a name, a type (USB, Serial or IP) and a state. The load handler and
' a timer call SearchForConnections. That method adds and removes USB rows from a WMI device query
' and Serial rows from the system port names. IP rows and connection states arrive from other code
' through UpdateUI and UpdateUI_AccountName. The Connections list is shared with that code, so
' every change to it happens under a Monitor lock on the list itself.
Imports System.Management
Public Class FrmConnection
    ''' <summary>
    ''' Created with the form. Load replaces it when TCP listening is on, and the checkbox handler
    ''' replaces or disposes it.
    ''' </summary>
    Private Listener As New ClsServer
    ''' <summary>
    ''' Public and shared with other code; every Add, Remove, Sort and BinarySearch here runs inside
    ''' Monitor.Enter/Exit on this list.
    ''' </summary>
    Public Connections As New ArrayList
    Private ConnectionLock As Object
    ''' <summary>
    ''' Starts at 57600 and is overwritten from the baud combo text each time a Serial row is
    ''' connected.
    ''' </summary>
    Public Baud_Rate As Integer = 57600

    Private log As New ClsLogging

#Region "form functions"
    ''' <summary>
    ''' Disposes whichever listener instance is current when the form closes.
    ''' </summary>
    Private Sub FrmConnection_Closing(sender As Object, e As EventArgs) Handles Me.Closing
        Listener.Dispose()
    End Sub
    Private Sub Connection_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Both checkboxes are disabled while their Checked values are set from settings,
            ' because CheckBoxPorts_CheckedChanged acts only when Enabled is True. Without this,
            ' loading would save the settings again and spin up a second listener.
            CheckBoxTCPPorts.Enabled = False
            CheckBoxSerialPorts.Enabled = False
            If My.Settings.Setting_TCP_Listen = True Then
                CheckBoxTCPPorts.Checked = True
                Listener = New ClsServer
                Listener.SpinUp()
            Else
                CheckBoxTCPPorts.Checked = False
            End If

            If My.Settings.Setting_Serial_Listen = True Then
                CheckBoxSerialPorts.Checked = True
                ComboBoxBaudRate.Visible = True
                ' The combo is disabled around the programmatic SelectedIndex change so its
                ' SelectedIndexChanged handler does not write the same index back to settings.
                ComboBoxBaudRate.Enabled = False
                ComboBoxBaudRate.SelectedIndex = My.Settings.Setting_Serial_Baud
                ComboBoxBaudRate.Enabled = True
                LabelBaudRate.Visible = True
            Else
                CheckBoxSerialPorts.Checked = False
                ComboBoxBaudRate.Visible = False
                LabelBaudRate.Visible = False
            End If

            CheckBoxTCPPorts.Enabled = True
            CheckBoxSerialPorts.Enabled = True

            ' "Honeywell" edit
            If My.Application.Info.AssemblyName.Contains("Honeywell") Then
                LinkLabelUrl.Visible = False
                PictureBoxToolboxLogo.Visible = False
                PictureBoxConnectionBanner.Image = My.Resources.Blue_banner_for_Honeywell_Toolbox
                LabelConnectionToolBoxLogo.Visible = True
                LabelConnectionToolBoxLogo.Parent = PictureBoxConnectionBanner
                PictureBoxCompanyLogo.Image = My.Resources.Honeywell_Logo_RGB_Wht
                PictureBoxCompanyLogo.BackgroundImage = My.Resources.Blue_banner_for_Honeywell_Toolbox
            End If

            ' common code
            SearchForConnections()
        Catch ex As Exception
            ' Errors are logged and the form stays open.
            log.ErrorLogging(ex, "")
        Finally
            ' Started in Finally so polling for devices runs even if setup above threw.
            Timer.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Runs in three passes over ListViewPorts. The first pass adds USB rows for matching adapters
    ''' found in a WMI query. The second removes USB rows whose device is gone. The third adds
    ''' Serial rows for uncovered port names and removes stale Serial rows.
    ''' </summary>
    Private Sub SearchForConnections()
        Try
            Dim device As New ListViewItem
            Dim ConType As New ListViewItem.ListViewSubItem
            Dim ConState As New ListViewItem.ListViewSubItem
            Dim lvoColl As ManagementObjectCollection
            Dim lvo As ManagementObject
            Dim valid As Boolean
            Try
            Dim OSearch As New Management.ManagementObjectSearcher("Select * from Win32_PnPEntity")
            lvoColl = OSearch.Get
            Dim SerialName As String

            For Each lvo In lvoColl
                Try
                    SerialName = GetDeviceName(lvo)

                    ' Only Plug and Play devices whose name contains one of these adapter names
                    ' become USB rows. Devices with no readable name return an empty string and
                    ' never match.
                    If InStr(SerialName, "Renbelia Adaptor") > 0 Or InStr(SerialName, "Renbelia Adapter") > 0 Or InStr(SerialName, "Telratix Adaptor") > 0 Then
                        ' Cuts the port out of the device name. For "X Adaptor (COM5)", InStr
                        ' finds "(COM" at 11, Mid from 12 gives "COM5)", and Trim gives "COM5".
                        ' The row is added only if that port exists now.
                        If My.Computer.Ports.SerialPortNames.Contains(Mid(SerialName, InStr(SerialName, "(COM", CompareMethod.Text) + 1).Trim(")")) Then
                            If ListViewPorts.FindItemWithText(SerialName) Is Nothing Then
                                device = New ListViewItem
                                device.Text = SerialName
                                ConType = New ListViewItem.ListViewSubItem
                                ConType.Text = "USB"
                                device.SubItems.Add(ConType)
                                ConState = New ListViewItem.ListViewSubItem
                                ConState.Text = "Available"
                                device.SubItems.Add(ConState)
                                ListViewPorts.Items.Add(device)
                                ' The first row to enter an empty list is selected and focused, so
                                ' Connect works without a click.
                                If ListViewPorts.Items.Count = 1 Then
                                    ListViewPorts.Items(0).Selected = True
                                    ListViewPorts.Select()
                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception
                    log.ErrorLogging(ex, "")
                Finally
                    lvo.Dispose()
                End Try
            Next

            ' A USB row is removed when no device in the query has a name equal to its text. A row
            ' of any other type sets valid False on the first device examined and is kept.
            valid = True
            Dim lvi As ListViewItem
            For Each lvi In ListViewPorts.Items
                Try
                    For Each lvo In lvoColl
                        Try
                            If GetDeviceName(lvo) = lvi.Text Then
                                valid = False
                                Exit For
                            ElseIf Not lvi.SubItems(1).Text = "USB" Then
                                valid = False
                                Exit For
                            End If
                        Catch ex As Exception
                            log.ErrorLogging(ex, "")
                        Finally
                            lvo.Dispose()
                        End Try
                    Next
                    If valid Then
                        ListViewPorts.Items(lvi.Index).Remove()
                    End If
                    ' Reset so the next row starts from "remove unless found".
                    valid = True
                Catch ex As Exception
                    log.ErrorLogging(ex, "")
                End Try
            Next
            lvoColl.Dispose()
            OSearch.Dispose()

            Catch ex As NotImplementedException
            End Try

            ' When Serial listening is off, this adding pass is skipped and the removal pass below
            ' drops every Serial row.
            If CheckBoxSerialPorts.Checked = True Then
                For Each sPort As String In My.Computer.Ports.SerialPortNames
                    Try
                        Dim item As ListViewItem = Nothing

                        For Each eachItem As ListViewItem In ListViewPorts.Items
                            ' A USB row named "... (COM5)" already covers COM5, so no Serial
                            ' duplicate is added.
                            If RowIsFor(eachItem, sPort) Then
                                item = eachItem
                                Exit For
                            End If
                        Next

                        If item Is Nothing Then
                            device = New ListViewItem
                            device.Text = sPort
                            ConType = New ListViewItem.ListViewSubItem
                            ConType.Text = "Serial"
                            device.SubItems.Add(ConType)
                            ConState = New ListViewItem.ListViewSubItem
                            ConState.Text = "Available"
                            device.SubItems.Add(ConState)
                            ListViewPorts.Items.Add(device)
                        End If
                    Catch ex As Exception
                        log.ErrorLogging(ex, "")
                    End Try
                Next
            End If

            Dim lvi2 As New ListViewItem
            valid = True
            ' Same keep-if-found scheme as the USB pass. With Serial listening on, a Serial row
            ' whose text matches no current port name is removed, and rows of other types are
            ' kept.
            For Each lvi2 In ListViewPorts.Items
                Try
                    If CheckBoxSerialPorts.Checked = True Then
                        For Each sPort As String In My.Computer.Ports.SerialPortNames
                            If sPort = lvi2.Text Then
                                valid = False
                                Exit For
                            ElseIf Not lvi2.SubItems(1).Text = "Serial" Then
                                valid = False
                                Exit For
                            End If
                        Next
                        If valid AndAlso lvi2.SubItems(1).Text = "Serial" Then
                            ListViewPorts.Items(lvi2.Index).Remove()
                            ' Leaves the loop after one removal, so at most one stale Serial row
                            ' goes per call. Further ones are removed on later timer ticks.
                            Exit For
                        End If
                        valid = True
                    Else
                        If lvi2.SubItems(1).Text = "Serial" Then
                            ListViewPorts.Items(lvi2.Index).Remove()
                        End If
                    End If
                Catch ex As Exception
                    log.ErrorLogging(ex, "")
                End Try
            Next
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Walks the WMI object's properties looking for "Name". Returns its value as text, or "" when
    ''' the property is missing, null or reading it throws.
    ''' </summary>
    Private Function GetDeviceName(ManObj As ManagementObject) As String
        Try
            Dim Props As PropertyDataCollection.PropertyDataEnumerator = ManObj.Properties.GetEnumerator

            While Props.MoveNext = True
                If Props.Current.Name = "Name" Then
                    If Props.Current.Value Is Nothing Then
                        Exit While
                    Else
                        Return Props.Current.Value.ToString
                    End If
                End If
            End While
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Runs the same rescan that the timer performs.
    ''' </summary>
    Private Sub ButtonRetryUsb_Click(sender As Object, e As EventArgs)
        SearchForConnections()
    End Sub

    ''' <summary>
    ''' Also bound to double-clicking the list. USB and Serial rows open a new connection, and IP
    ''' rows reopen a connection that other code added to Connections.
    ''' </summary>
    Private Sub ButtonConnect_Click(sender As Object, e As EventArgs) Handles ButtonConnect.Click, ListViewPorts.DoubleClick
        Try
            If ListViewPorts.SelectedItems.Count > 0 Then
                Dim txt As String = ""
                Dim lvi As New ListViewItem
                lvi = ListViewPorts.SelectedItems(0)
                If lvi.SubItems(1).Text = "USB" Or lvi.SubItems(1).Text = "Serial" Then
                    Dim index As Integer
                    txt = lvi.Text
                    ' Derives the port from the row text. For "X Adaptor (COM5)", InStr gives 11,
                    ' Mid from 12 gives "COM5)", and removing the parentheses gives "COM5". For a
                    ' Serial row "COM3", InStr gives 0 and Mid from 1 keeps the whole text.
                    index = InStr(txt, "(COM")
                    txt = Mid(txt, index + 1)
                    txt = txt.Replace("(", "")
                    txt = txt.Replace(")", "")

                    ' Forms are named by port at config_form.Name below, so a Connected row's open
                    ' window is found by that name and brought forward. If no such form is open, a
                    ' fresh connection is created.
                    If lvi.SubItems(2).Text = "Connected" Then
                        Dim Test As FrmConfiguration = CType(My.Application.OpenForms(txt), FrmConfiguration)
                        If Not Test Is Nothing Then
                            Test.BringToFront()
                            Test.Focus()
                            Exit Sub
                        End If
                    End If

                    Dim conn As New ClsConnectionInfo
                    conn.Comm = New ClsComms

                    If lvi.SubItems(1).Text = "USB" Then
                        conn.ConnectionType = ClsGeneral.ConnectionType.USB
                    End If
                    If lvi.SubItems(1).Text = "Serial" Then
                        conn.ConnectionType = ClsGeneral.ConnectionType.Serial
                        ' The combo text is converted to Integer here. It is read at connect time,
                        ' not when the selection changes.
                        Baud_Rate = ComboBoxBaudRate.Text
                    End If

                    conn.Comm.PortName = txt
                    conn.PortName = txt
                    conn.ConnectionName = txt
                    conn.Device = New ClsDeviceInfo

                    ' Locked because other code reads and changes this list from outside this
                    ' handler.
                    Threading.Monitor.Enter(Connections)
                    Connections.Add(conn)
                    Threading.Monitor.Exit(Connections)

                    Dim config_form As New FrmConfiguration(conn)
                    config_form.Name = txt
                    ' The configuration window opens as an MDI child of the main form.
                    config_form.MdiParent = My.Forms.Main
                    config_form.Show()
                End If
                If lvi.SubItems(1).Text = "IP" Then
                    If lvi.SubItems(2).Text = "Connected" Then
                        Dim Test As FrmConfiguration = CType(My.Application.OpenForms(lvi.Text), FrmConfiguration)
                        If Not Test Is Nothing Then
                            Test.BringToFront()
                            Test.Focus()
                            Exit Sub
                        End If
                    End If

                    Dim connection As New ClsConnectionInfo

                    Dim index As Integer
                    ' The lock is held across Sort and BinarySearch so the order cannot change
                    ' between them, and it is released in Finally even if the search throws. The
                    ' search compares the row text against the list's elements using their own
                    ' comparison. A negative index means no match.
                    Threading.Monitor.Enter(Connections)
                    Try
                    Connections.Sort()
                    index = Connections.BinarySearch(lvi.Text)

                    If index >= 0 Then
                        connection = CType(Connections(index), ClsConnectionInfo)
                        Dim config_form As New FrmConfiguration(connection)
                        config_form.Name = connection.ConnectionName
                        config_form.MdiParent = My.Forms.Main
                        config_form.Show()
                    Else
                        MsgBox("Could not connnect")
                    End If
                    Finally
                        Threading.Monitor.Exit(Connections)
                    End Try

                End If
            Else
                MsgBox("Please Select a device", MsgBoxStyle.Exclamation, "Select Device")
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Each tick re-runs the full device scan, so rows track plugged and unplugged adapters.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        SearchForConnections()
    End Sub

    Private Sub CheckBoxPorts_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxTCPPorts.CheckedChanged, CheckBoxSerialPorts.CheckedChanged
        Try
            ' sender is late-bound. Name picks the checkbox, and checkstate 0 is Unchecked and 1
            ' is Checked.
            Select Case sender.name
                Case "CheckBoxTCPPorts"
                    ' The Enabled test skips the changes Connection_Load makes while the boxes are
                    ' disabled.
                    If CheckBoxTCPPorts.Enabled = True Then
                        Select Case sender.checkstate
                            Case 0
                                My.Settings.Setting_TCP_Listen = False
                                ' Unchecking disposes the current listener. Checking again builds
                                ' a new one rather than reusing it.
                                Listener.Dispose()
                            Case 1
                                My.Settings.Setting_TCP_Listen = True
                                Listener = New ClsServer
                                Listener.SpinUp()
                        End Select
                    End If

                Case "CheckBoxSerialPorts"
                    If CheckBoxSerialPorts.Enabled = True Then
                        Select Case sender.checkstate
                            Case 0
                                My.Settings.Setting_Serial_Listen = False
                                ComboBoxBaudRate.Visible = False
                                LabelBaudRate.Visible = False
                            Case 1
                                My.Settings.Setting_Serial_Listen = True
                                ComboBoxBaudRate.Visible = True
                                ' Restores the saved baud index. With the combo enabled, this also
                                ' triggers its handler, which saves the same index.
                                ComboBoxBaudRate.SelectedIndex = My.Settings.Setting_Serial_Baud
                                LabelBaudRate.Visible = True
                        End Select
                    End If
            End Select
            ' Saves on every call, including those that the Enabled tests skipped.
            My.Settings.Save()
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Add_Remove selects the action. 0 adds an IP row and its connection. 1 removes the row whose
    ''' text is the name or holds it in parentheses, and the connection. 2 marks such rows
    ''' Connected. Other values do nothing.
    ''' </summary>
    Public Sub UpdateUI(Add_Remove As Integer, connection As ClsConnectionInfo)
        Try
            ' Option 0 adds a row without checking for an existing one, so repeated calls with the
            ' same name give duplicate rows.
            If Add_Remove = 0 Then
                Dim device As New ListViewItem
                Dim ConnectionName As New ListViewItem.ListViewSubItem
                Dim ConState As New ListViewItem.ListViewSubItem

                Dim lvi As New ListViewItem
                lvi.Text = connection.ConnectionName
                ConnectionName = New ListViewItem.ListViewSubItem
                ConnectionName.Text = "IP"
                lvi.SubItems.Add(ConnectionName)
                ConState = New ListViewItem.ListViewSubItem
                ConState.Text = "Available"
                lvi.SubItems.Add(ConState)
                ListViewPorts.Items.Add(lvi)

                Threading.Monitor.Enter(Connections)
                Connections.Add(connection)
                Threading.Monitor.Exit(Connections)
            ElseIf Add_Remove = 1 Then
                Dim lvi As New ListViewItem
                Dim lvs As New ListViewItem.ListViewSubItem
                ' When several rows match, the last one found is the one removed.
                For Each item As ListViewItem In ListViewPorts.Items
                    If RowIsFor(item, connection.ConnectionName) Then
                        lvi = item
                    End If
                Next

                ListViewPorts.Items.Remove(lvi)

                ' Retries the lock in 250 ms waits with a 250 ms sleep between attempts until it
                ' is acquired. The Exit below pairs with the successful TryEnter.
                While True
                    If Threading.Monitor.TryEnter(Connections, 250) Then
                        Connections.Remove(connection)
                        Exit While
                    End If
                    Threading.Thread.Sleep(250)
                End While
                Threading.Monitor.Exit(Connections)
            ElseIf Add_Remove = 2 Then
                Dim lvi As New ListViewItem
                Dim lvs As New ListViewItem.ListViewSubItem
                Dim lvs2 As New ListViewItem.ListViewSubItem
                For Each item As ListViewItem In ListViewPorts.Items
                    If RowIsFor(item, connection.ConnectionName) Then
                        ' Setting "Connected" makes ButtonConnect_Click look for the already open
                        ' form instead of creating a connection.
                        item.SubItems(2).Text = "Connected"
                    End If
                Next
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' A row stands for a port or connection when its text is the name, or holds it in parentheses
    ''' as a USB row "X Adaptor (COM5)" does for COM5.
    ''' </summary>
    Private Shared Function RowIsFor(row As ListViewItem, name As String) As Boolean
        ' Matches an exact name such as "COM5", or text containing "(COM5)".
        Return row.Text = name OrElse row.Text.Contains("(" & name & ")")
    End Function

    Public Sub UpdateUI_AccountName(name As String, ConnectionName As String)
        Try
            ' Appends a new subitem to each matching row on every call. The first call fills
            ' column index 3, and later calls add further columns rather than replacing it.
            For Each Item As ListViewItem In ListViewPorts.Items
                If RowIsFor(Item, ConnectionName) Then
                    Dim Account_Name As New ListViewItem.ListViewSubItem
                    Account_Name.Text = name
                    Item.SubItems.Add(Account_Name)
                End If
            Next
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub ComboBoxBaudRate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBaudRate.SelectedIndexChanged
        ' Disabled during load, so only user changes are saved.
        If ComboBoxBaudRate.Enabled = True Then
            My.Settings.Setting_Serial_Baud = ComboBoxBaudRate.SelectedIndex
            My.Settings.Save()
        End If
    End Sub

    Private Sub LinkLabelUrl_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelUrl.LinkClicked
        ' The address is passed to the shell, which opens it with its default handler.
        Process.Start("www.telratix.com")
    End Sub
#End Region

#Region "API Calls"
    ''' <summary>
    ''' Declares the SetupAPI call that maps a device setup class name to class GUIDs. ClassGuids
    ''' receives the first GUID and ClassGuidRequiredSize the number of GUIDs available.
    ''' </summary>
    Public Declare Function SetupDiClassGuidsFromName Lib "setupapi.dll" (ByVal ClassName As String, ByRef ClassGuids As Guid, ByVal ClassGuidSize As Integer, ByRef ClassGuidRequiredSize As Integer) As Boolean
#End Region

End Class
