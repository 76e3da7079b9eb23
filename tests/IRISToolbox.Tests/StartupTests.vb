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
        Using unit As New UnitHarness("%I98=0")
            Dim form = unit.Open(loggedIn:=False)
            form.TextBoxPassword.Text = UnitHarness.Password
            form.ButtonContinue.PerformClick()
            unit.WaitFor(Function() form.TabControl.SelectedTab.Name = "TabPageServiceMode" AndAlso form.ButtonServiceModeContinue.Visible)
            form.RadioButtonIRISEsim.Checked = True
            form.ButtonServiceModeContinue.PerformClick()
            unit.WaitFor(Function() form.TabControl.SelectedTab.Name = "TabPageCommunications")
            Assert.Contains("<- AT%I98=" & ClsDiallerFeatures.SERVICE_MODE_IRIS_ESIM, unit.UnitLog)
        End Using
    End Sub
End Class
