''' <summary>
''' Checks FrmConfiguration's login flow against the unit behind UnitHarness, and the connection
''' list in FrmConnection. The login tests open the window without logging in, drive the password
''' and service-mode pages, and wait on tab changes. The connection tests drive FrmConnection
''' directly: one probes TCP port 51292, and the other reads the IP rows of the list view.
''' </summary>
Public Class StartupTests
    <Fact>
    Public Sub UnitIdentifiesItselfAndOnlyTheRightPasswordOpensItsTabs()
        Using unit As New UnitHarness
            Dim form = unit.Open(loggedIn:=False)
            Assert.Contains("Terminal Model: IRIS Touch 440 v4.24.1", form.LabelDiallerInformation.Text)
            Assert.Contains("Serial Number:", form.LabelBuildInformation.Text)
            Assert.False(form.LabelCompatibilityWarning.Visible)

            form.TextBoxPassword.Text = "wrong password"
            form.ButtonContinue.PerformClick()
            unit.WaitFor(Function() unit.Messages.Contains("Password Invalid!"))
            ' A wrong password leaves the password tab in place; only the right one removes it and
            ' adds the configuration tabs.
            Assert.True(form.TabControl.TabPages.ContainsKey("TabPagePassword"))

            form.TextBoxPassword.Text = UnitHarness.Password
            form.ButtonContinue.PerformClick()
            unit.WaitFor(Function() form.TabControl.TabPages.ContainsKey("TabPagePins"))
            Assert.False(form.TabControl.TabPages.ContainsKey("TabPagePassword"))
            Assert.True(form.TabControl.TabPages.ContainsKey("TabPageDc09Transmission"))
        End Using
    End Sub

    <Fact>
    Public Sub UnitWithoutServiceModeAsksForItFirst()
        ' Seeding %I98=0 sends login to TabPageServiceMode first, rather than straight to the
        ' communications tab.
        Using unit As New UnitHarness("%I98=0")
            Dim form = unit.Open(loggedIn:=False)
            form.TextBoxPassword.Text = UnitHarness.Password
            form.ButtonContinue.PerformClick()
            unit.WaitFor(Function() form.TabControl.SelectedTab.Name = "TabPageServiceMode" AndAlso form.ButtonServiceModeContinue.Visible)
            form.RadioButtonIRISEsim.Checked = True
            form.ButtonServiceModeContinue.PerformClick()
            unit.WaitFor(Function() form.TabControl.SelectedTab.Name = "TabPageCommunications")
            ' The chosen radio button is written back to %I98 as the value of
            ' ClsDiallerFeatures.SERVICE_MODE_IRIS_ESIM.
            Assert.Contains("<- AT%I98=" & ClsDiallerFeatures.SERVICE_MODE_IRIS_ESIM, unit.UnitLog)
        End Using
    End Sub

    <Fact>
    Public Sub UntickingTcpFreesTheListeningPort()
        Dim list As New FrmConnection
        list.Show()
        list.CheckBoxTCPPorts.Checked = True
        ' The port is polled for up to 10 s to become busy after ticking, whereas unticking must
        ' free it at once.
        Dim deadline As Date = Date.Now.AddSeconds(10)
        While PortIsFree() AndAlso Date.Now < deadline
            Threading.Thread.Sleep(100)
        End While
        Assert.False(PortIsFree())
        list.CheckBoxTCPPorts.Checked = False
        Assert.True(PortIsFree())
        list.Close()
    End Sub

    Private Shared Function PortIsFree() As Boolean
        ' A bind-and-release that succeeds means nothing holds port 51292; a SocketException is
        ' taken as the port being in use.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Any, 51292)
        Try
            probe.Start()
            probe.Stop()
            Return True
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub ADisconnectedUnitTakesOnlyItsOwnRowFromTheList()
        Dim list As New FrmConnection
        list.Show()
        Dim first As New ClsConnectionInfo With {.ConnectionName = "127.0.0.1:5000"}
        list.UpdateUI(0, first)
        list.UpdateUI(0, New ClsConnectionInfo With {.ConnectionName = "127.0.0.1:50001"})
        list.UpdateUI(1, first)
        ' Only rows whose second column reads IP are compared, so other kinds of rows do not
        ' affect the result.
        Assert.Equal({"127.0.0.1:50001"}, list.ListViewPorts.Items.Cast(Of ListViewItem).Where(Function(row) row.SubItems(1).Text = "IP").Select(Function(row) row.Text))
        list.Close()
    End Sub
End Class
