''' <summary>
''' Tests the Panel Interface tab by calling its validate, update and refresh methods directly. It
''' also checks that the form refuses the same protocol on both serial ports.
''' </summary>
Public Class PanelInterfaceTests
    <Fact>
    Public Sub RS485ModeAndBaudAreReadWrittenAndReadBack()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPagePanelInterface")
            Assert.Equal(0, CInt(form.ComboBoxRS485PortMode.SelectedValue))
            Assert.Equal(9600, CInt(form.ComboBoxSerial1Baud.SelectedValue))
            Assert.Equal("0001", form.TextBoxGalaxySystemID.Text)

            form.ComboBoxRS485PortMode.SelectedValue = 2
            form.ComboBoxSerial1Baud.SelectedValue = 19200
            ' Validation is called first, as the update button would do. UpdatePanelInterfaceData
            ' is then called with no wait, and the log already holds its writes when it returns.
            Assert.True(CBool(unit.CallForm("ValidatePanelInterfaceData")))
            unit.CallForm("UpdatePanelInterfaceData")
            Assert.Contains("<- AT%A10=2", unit.UnitLog)
            Assert.Contains("<- AT#1S37=19200", unit.UnitLog)

            form.ComboBoxRS485PortMode.SelectedValue = 0
            form.ComboBoxSerial1Baud.SelectedValue = 9600
            ' RefreshPage is started only once the form's BackgroundWorker is idle, so the refresh
            ' never overlaps the worker.
            unit.WaitFor(Function() Not form.BackgroundWorker.IsBusy)
            unit.CallForm("RefreshPage")
            unit.WaitIdle()
            Assert.Equal(2, CInt(form.ComboBoxRS485PortMode.SelectedValue))
            Assert.Equal(19200, CInt(form.ComboBoxSerial1Baud.SelectedValue))
        End Using
    End Sub

    <Fact>
    Public Sub SameProtocolOnBothSerialPortsIsRefused()
        Using unit As New UnitHarness
            Dim form = unit.Open("TabPagePanelInterface")
            form.ComboBoxSerial1EmulationMode.SelectedValue = ClsDiallerFeatures.SERIAL_1_MODE_ESPA
            form.ComboBoxSerial2EmulationMode.SelectedValue = ClsDiallerFeatures.SERIAL_2_MODE_ESPA
            unit.WaitFor(Function() unit.Messages.Contains("Cannot have the same protocol on both interfaces."))
            ' After the clash, serial 1 ends on SERIAL_1_MODE_IRIS_API and serial 2 keeps ESPA.
            Assert.Equal(ClsDiallerFeatures.SERIAL_1_MODE_IRIS_API, CInt(form.ComboBoxSerial1EmulationMode.SelectedValue))
            Assert.Equal(ClsDiallerFeatures.SERIAL_2_MODE_ESPA, CInt(form.ComboBoxSerial2EmulationMode.SelectedValue))
        End Using
    End Sub
End Class
