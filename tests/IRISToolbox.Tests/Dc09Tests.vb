''' <summary>
''' Drives the Dc09 transmission tab. Fields load from the unit, and a generated key and a copied IP
''' address are written and then read back. An Ethernet-only model can set its IP receiver, and a
''' key of the wrong length for the chosen encryption is refused.
''' </summary>
Public Class Dc09Tests
    <Fact>
    Public Sub ReadsANewKeyAndCopiedIpSettingsBackAfterTheUpdate()
        Using unit As New UnitHarness("%I25=11")
            Dim form = unit.Open("TabPageDc09Transmission")
            Assert.Equal("192.168.1.201", form.TextBoxDc09TxIpMainAddress.Text)
            Assert.Equal("10.20.30.201", form.TextBoxDc09TxCellularMainAddress.Text)
            Assert.Equal("1", form.TextBoxDc09TxPrimaryPollPeriodMinutes.Text)
            Assert.Equal("Cellular backup path fail", form.TextBoxDc09TxCellularBackupStateAlarmMessage.Text)
            Assert.True(form.ButtonCellularMainCopyIp.Enabled)

            form.ComboBoxDc09TxEncryption.SelectedValue = 3
            form.ButtonDc09TxCreateKey.PerformClick()
            Dim key As String = form.TextBoxDc09TxEncryptionKey.Text
            ' With encryption value 3, the created key is 64 uppercase hex characters.
            Assert.Matches("^[0-9A-F]{64}$", key)
            form.ButtonCellularMainCopyIp.PerformClick()
            form.ButtonUpdateDc09TxInterface.PerformClick()
            unit.WaitIdle()
            Assert.Contains("AT%i139=""192168001201""", unit.UnitLog)
            Assert.Contains("AT%I147=""" & key & """", unit.UnitLog)

            ' Clearing these fields before the refresh shows that the address, the port and the
            ' key all come back from the unit.
            form.TextBoxDc09TxCellularMainAddress.Text = ""
            form.TextBoxDc09TxCellularMainTcpPort.Text = ""
            form.TextBoxDc09TxEncryptionKey.Text = ""
            form.ButtonRefreshDc09TxInterface.PerformClick()
            unit.WaitIdle()
            Assert.Equal("192.168.1.201", form.TextBoxDc09TxCellularMainAddress.Text)
            Assert.Equal("9000", form.TextBoxDc09TxCellularMainTcpPort.Text)
            Assert.Equal(3, form.ComboBoxDc09TxEncryption.SelectedValue)
            Assert.Equal(key, form.TextBoxDc09TxEncryptionKey.Text)
            ' An empty message list means the update passed validation without complaint.
            Assert.Empty(unit.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AnEthernetOnlyModelSetsItsIpReceiver()
        Using unit As New UnitHarness("I3=Iris Touch 420 NG", "%I25=1")
            Dim form = unit.Open("TabPageDc09Transmission")
            Assert.True(form.TextBoxDc09TxIpMainAddress.Enabled)
            form.TextBoxDc09TxIpMainAddress.Text = "10.9.8.7"
            form.ButtonUpdateDc09TxInterface.PerformClick()
            unit.WaitIdle()
            Assert.Contains("AT%i138=""010009008007""", unit.UnitLog)
        End Using
    End Sub

    <Fact>
    Public Sub AKeyOfTheWrongLengthIsRefused()
        Using unit As New UnitHarness("%I25=11")
            Dim form = unit.Open("TabPageDc09Transmission")
            form.ComboBoxDc09TxEncryption.SelectedValue = 2
            form.TextBoxDc09TxEncryptionKey.Text = "00112233445566778899AABBCCDDEEFF"
            form.ButtonUpdateDc09TxInterface.PerformClick()
            unit.WaitIdle()
            ' Encryption value 2 needs 48 characters, so the 32-character key stops the update
            ' before %I146 is written.
            Assert.Contains("Invalid key length - should be 48 characters.", unit.Messages)
            Assert.DoesNotContain("AT%I146=", unit.UnitLog)
        End Using
    End Sub
End Class
