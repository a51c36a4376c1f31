Imports LandeVel

Public Class EditTests
    <Fact>
    Public Sub EachButtonKeepsItsOwnSettings()
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                form.Btn01.PerformClick()
                form.Port3ChkBox.Checked = True
                form.TimerModeSec.PerformClick()
                form.TimerValueSec.Text = "45"
                form.WigWagOptions.SelectedIndex = 2
                form.litebar30ChkBox.Checked = True
                ' Button 5 was never edited, so it shows the defaults: no ports and standard mode.
                form.Btn05.PerformClick()
                Assert.False(form.Port3ChkBox.Checked)
                Assert.True(form.StndrMode.Checked)
                form.MntMode.PerformClick()
                form.Port2ChkBox.Checked = True
                form.sirenspk1_options.SelectedIndex = 1
                form.dualDelayChkBox.Checked = True
                form.Btn01.PerformClick()
                Assert.True(form.Port3ChkBox.Checked And form.litebar30ChkBox.Checked And form.TimerModeSec.Checked)
                Assert.False(form.Port2ChkBox.Checked Or form.dualDelayChkBox.Checked)
                Assert.Equal("45", form.TimerValueSec.Text)
                Assert.Equal(2, form.WigWagOptions.SelectedIndex)
                form.Btn05.PerformClick()
                Assert.True(form.Port2ChkBox.Checked And form.MntMode.Checked And form.dualDelayChkBox.Checked)
                Assert.False(form.Port3ChkBox.Checked Or form.litebar30ChkBox.Checked)
                Assert.Equal(1, form.sirenspk1_options.SelectedIndex)
            End Sub)
    End Sub

    ''' <summary>
    ''' Edits made after selecting a button are kept only when another button is selected; clicking
    ''' the same button again reloads its stored settings and drops the edit.
    ''' </summary>
    <Fact>
    Public Sub ClickOnSelectedButtonShowsStoredSettingsWithoutStoring()
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                form.Btn03.PerformClick()
                form.Port1ChkBox.Checked = True
                form.Btn03.PerformClick()
                Assert.False(form.Port1ChkBox.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub InputButtonsCannotTakeStandardModeOthersLeaveActivationOff()
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                Assert.False(form.PortsGrpBox.Enabled)
                form.Btn20.PerformClick()
                Assert.False(form.StndrMode.Enabled Or form.StndrMode.Checked)
                Assert.True(form.MntMode.Checked And form.ActBtnGrpBox.Enabled)
                form.Btn19.PerformClick()
                Assert.True(form.StndrMode.Enabled And form.StndrMode.Checked And form.PortsGrpBox.Enabled)
                Assert.False(form.ActBtnGrpBox.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' The seconds field and the minutes field are enabled only while their own timer mode is
    ''' chosen, and MntMode disables both.
    ''' </summary>
    <Fact>
    Public Sub EachTimerModeEnablesOnlyItsOwnField()
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                form.Btn02.PerformClick()
                form.TimerModeSec.PerformClick()
                Assert.True(form.TimerValueSec.Enabled)
                Assert.False(form.TimerValueMin.Enabled)
                form.TimerModeMin.PerformClick()
                Assert.True(form.TimerValueMin.Enabled)
                Assert.False(form.TimerValueSec.Enabled)
                form.MntMode.PerformClick()
                Assert.False(form.TimerValueSec.Enabled Or form.TimerValueMin.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClearButtonClearsOnlyItsGroup()
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                form.Btn21.PerformClick()
                ' One box is taken from each of four groups, and each round checks all four again,
                ' so a clear that reached past its own group would show up.
                Dim boxes = {form.Port20ChkBox, form.ABtn18ChkBox, form.DBtn18ChkBox, form.litebar30ChkBox}
                Dim clears = {form.ClearAPorts, form.ClearDPorts, form.ClearDBtns, form.clearlitebar}
                For group As Integer = 0 To 3
                    For Each box In boxes
                        box.Checked = True
                    Next
                    form.ActBtnTab.SelectedIndex = group
                    clears(group).PerformClick()
                    For other As Integer = 0 To 3
                        Assert.Equal(other <> group, boxes(other).Checked)
                    Next
                Next
            End Sub)
    End Sub
End Class
