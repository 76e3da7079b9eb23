''' <summary>
''' Exercises the Communications tab against the simulated unit. Loading fills the fields and the
''' connection list, and an edit clears tabcommsState until an update and refresh set it again. IP
''' addresses are written as twelve digits with each octet padded to three, and an invalid address
''' stops the whole update. Each test first halts the form's _Timer, so the unit log holds only the
''' test's own traffic.
''' </summary>
Public Class CommunicationsTests
    ''' <summary>Opens the Communications tab with the status poll stopped, so only the test talks to the unit.</summary>
    Private Shared Function OpenCommunications(unit As UnitHarness) As FrmConfiguration
        Dim form = unit.Open()
        CType(unit.Field("_Timer"), Timer).Stop()
        ' Waiting here lets any exchange the timer had already begun finish before the test starts
        ' asserting on the log.
        unit.WaitIdle()
        Return form
    End Function

    <Fact>
    Public Sub SettingsAreReadEditedWrittenAndReadBack()
        Using unit As New UnitHarness("%A15=2")
            ' The unit's row in the connection list, as ClsServer adds it.
            Dim list As New FrmConnection
            list.Show()
            list.UpdateUI(0, unit.Connection)
            Dim form = OpenCommunications(unit)
            Assert.Equal("1234", form.TextBoxAccountName.Text)
            Assert.Equal("1234", list.ListViewPorts.Items(0).SubItems(3).Text)
            list.Close()
            Assert.Equal("192.168.1.200", form.TextBoxIrisArcIP.Text)
            Assert.Equal("192.168.1.10", form.TextBoxEth1IP.Text)
            Assert.False(form.CheckBoxEthernetPath.Checked)
            ' The flag is true while the fields match what was read, and any edit flips it to
            ' false, as the next assertions show.
            Assert.True(CBool(unit.Field("tabcommsState")))

            form.TextBoxAccountName.Text = "5678"
            form.TextBoxIrisArcIP.Text = "10.1.2.3"
            form.CheckBoxEthernetPath.Checked = True
            Assert.False(CBool(unit.Field("tabcommsState")))
            form.ButtonUpdateCommunications.PerformClick()
            unit.WaitIdle()
            Assert.Contains("<- AT%i13=""5678""", unit.UnitLog)
            Assert.Contains("<- AT%i12=""010001002003""", unit.UnitLog)
            ' The trailing newline pins the exact value, so a longer value that starts with 1
            ' would not match.
            Assert.Contains("<- AT%I25=1" & Environment.NewLine, unit.UnitLog)

            form.TextBoxAccountName.Text = ""
            form.TextBoxIrisArcIP.Text = ""
            form.CheckBoxEthernetPath.Checked = False
            form.ButtonRefreshCommunications.PerformClick()
            unit.WaitIdle()
            Assert.Equal("5678", form.TextBoxAccountName.Text)
            Assert.Equal("10.1.2.3", form.TextBoxIrisArcIP.Text)
            Assert.True(form.CheckBoxEthernetPath.Checked)
            Assert.True(CBool(unit.Field("tabcommsState")))
            ' Settings the tab leaves disabled or does not show are written back as the unit held them.
            Assert.False(form.TextBoxEth2ClientIP.Enabled)
            Assert.Contains("<- AT%I102=""192168002010""", unit.UnitLog)
            ' Ethernet2EmulationMode stays at the 2 the harness was started with, because the tab
            ' leaves that setting unchanged.
            Assert.Equal(2, CType(unit.Field("MyDeviceInfo"), ClsDeviceInfo).Ethernet2EmulationMode)
        End Using
    End Sub

    <Fact>
    Public Sub CellularBridgeIsWrittenAsTheEthernet2RemoteAccess()
        ' Firmware with the cellular bridge but not the routed mode.
        Using unit As New UnitHarness("I8=IRIS Touch NG v4.10.0")
            Dim form = OpenCommunications(unit)
            form.ComboBoxEth2Mode.SelectedValue = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_CELLULAR_BRIDGE
            form.ButtonUpdateCommunications.PerformClick()
            unit.WaitIdle()
            ' Both writes carry the newline so that only these exact values match.
            Assert.Contains("<- AT%I80=2" & Environment.NewLine, unit.UnitLog)
            Assert.Contains("<- AT%I76=5" & Environment.NewLine, unit.UnitLog)
        End Using
    End Sub

    <Fact>
    Public Sub AnInvalidAddressIsRefusedAndNothingIsWritten()
        Using unit As New UnitHarness
            Dim form = OpenCommunications(unit)
            form.TextBoxIrisArcIP.Text = "300.1.2.3"
            form.ButtonUpdateCommunications.PerformClick()
            unit.WaitIdle()
            Assert.Contains("Invalid data detected Please check your desired settings and try again", unit.Messages)
            Assert.DoesNotContain("<- AT%i13=", unit.UnitLog)
        End Using
    End Sub
End Class
