Imports System.IO
Imports CyUSB
Imports LandeVel

''' <summary>
''' Each test gets its own instance and so its own empty temporary folder, which keeps saved files
''' from one test out of another.
''' </summary>
Public Class DeviceTests
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "landevel-" & Guid.NewGuid().ToString("N"))).FullName

    ''' <summary>
    ''' Sets the two variables the stubs read on every lookup, so a test decides which devices exist
    ''' before the form starts; passing Nothing removes a variable, which leaves that kind of device
    ''' absent.
    ''' </summary>
    Private Shared Sub Attach(ByVal usb As String, ByVal serial As String)
        Environment.SetEnvironmentVariable("CYUSB_DEVICES", usb)
        Environment.SetEnvironmentVariable("WMI_SERIAL_PORTS", serial)
    End Sub

    ''' <summary>What the controller holds for buttons 1 to 29, read as the program reads it.</summary>
    Private Shared Function Reports() As List(Of Byte())
        ' A new list starts with an empty device dictionary, but the stub keeps its reports in
        ' shared storage for the whole process, so this still sees what the form wrote through its
        ' own device object.
        Dim devices As New USBDeviceList(CyConst.DEVICES_HID)
        Dim device As CyHidDevice = devices(&HFE1E, &H1001)
        Reports = New List(Of Byte())
        For i As Integer = 1 To 29
            device.ReadInput()
            ' The stub reuses one input buffer for every read, so each report must be copied
            ' before the next read overwrites it.
            Reports.Add(device.Inputs.DataBuf.ToArray())
        Next
    End Function

    ''' <summary>
    ''' Only a USB device is attached, so the download button starts enabled and the send and read
    ''' both go through the HID stub.
    ''' </summary>
    <Fact>
    Public Sub SentProgramReadsBackTheSame()
        Attach("FE1E:1001", Nothing)
        Dim sent As String = Path.Combine(folder, "sent.xml"), read As String = Path.Combine(folder, "read.xml")
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                Assert.True(form.downloadBtn.Enabled)
                form.Btn01.PerformClick()
                form.Port2ChkBox.Checked = True
                form.Port20ChkBox.Checked = True
                form.TimerModeSec.PerformClick()
                form.TimerValueSec.Text = "200"
                form.WigWagOptions.SelectedIndex = 3
                form.sirenspk1_options.SelectedIndex = 2
                form.sirenspk2_options.SelectedIndex = 4
                form.dualDelayChkBox.Checked = True
                form.Btn20.PerformClick()
                form.ABtn17ChkBox.Checked = True
                form.sirenaudio_options.SelectedIndex = 5
                form.litebar29ChkBox.Checked = True
                form.Btn29.PerformClick()
                form.TimerModeMin.PerformClick()
                form.TimerValueMin.Text = "10"
                form.DBtn18ChkBox.Checked = True
                ' The save dialog takes this path, giving a reference file of the configuration
                ' before it is sent.
                UI.Answers.Enqueue("file:" & sent)
                form.SaveToolStripButton.PerformClick()
                form.SendPrgBtn.PerformClick()
                Assert.Equal("Program sent to the device", form.StatusBar.Text)
                ' The No is queued for a message box the New command is expected to show before it
                ' clears every button.
                UI.Answers.Enqueue("No")
                form.NewToolStripButton.PerformClick()
                form.downloadBtn.PerformClick()
                ' The form was cleared by New, so these settings of button 1 can only have come
                ' back from the device.
                Assert.True(form.Port2ChkBox.Checked And form.TimerModeSec.Checked)
                UI.Answers.Enqueue("file:" & read)
                form.SaveToolStripButton.PerformClick()
            End Sub)
        ' The files are compared after the forms are gone; equal text means every field of every
        ' button survived a round trip through the device reports.
        Assert.Equal(File.ReadAllText(sent), File.ReadAllText(read))
    End Sub

    <Fact>
    Public Sub SendBtnPacksEachButtonIntoItsOwnReport()
        Attach("FE1E:1001", Nothing)
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                form.Btn01.PerformClick()
                form.Port1ChkBox.Checked = True
                form.Port3ChkBox.Checked = True
                form.Port20ChkBox.Checked = True
                form.TimerModeSec.PerformClick()
                form.TimerValueSec.Text = "300"
                form.sirenaudio_options.SelectedIndex = 2
                form.sirenspk1_options.SelectedIndex = 3
                form.Btn02.PerformClick()
                form.TimerModeSec.PerformClick()
                form.TimerValueSec.Text = "50"
                form.Btn03.PerformClick()
                form.Btn02.PerformClick()
                form.MntMode.PerformClick()
                ' This writes straight into the form's private array of button settings, with no
                ' control involved, and the check on r(2)(14) shows what the third report holds
                ' after that.
                CType(Inside(form, "BtnStruct"), ButtonConfig())(2).WigWagValue = 9
                form.SendPrgBtn.PerformClick()
            End Sub)
        ' Index i holds button i + 1 only if the stub's shared read cursor stands at button 1
        ' here, since it cycles 1 to 29 and then starts over.
        Dim r = Reports()
        Assert.Equal(New Byte() {0, 1, 2, 0, 160, 0, 16, 0, 0, 0, 0, 0, 0, 255, 0, 2, 0, 0, 0, 0, 0, 0, 0}, r(0))
        Assert.Equal(New Byte() {2, 1, 0}, {r(1)(1), r(1)(2), r(1)(13)})
        Assert.Equal(0, r(2)(14))
        ' The last report carries id 29 even though that button was never touched, so every button
        ' gets a report.
        Assert.Equal(New Byte() {29, 1}, {r(28)(1), r(28)(2)})
    End Sub

    <Fact>
    Public Sub WithoutADeviceNothingIsSentOrReadAndTheProgramSaysSo()
        ' With both variables removed, neither the HID lookup nor the serial search finds a
        ' device.
        Attach(Nothing, Nothing)
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                Assert.Equal("No device connected", form.ProgramStatusLabel.Text)
                Assert.False(form.downloadBtn.Enabled)
                form.Btn01.PerformClick()
                form.Port1ChkBox.Checked = True
                form.SendPrgBtn.PerformClick()
                Assert.Empty(Application.OpenForms.OfType(Of Form2)())
                UI.Answers.Enqueue("No")
                form.NewToolStripButton.PerformClick()
                Assert.False(form.downloadBtn.Enabled)
                form.Btn01.PerformClick()
                form.Port1ChkBox.Checked = True
                ' A disabled button ignores PerformClick, so the handler is called by reflection
                ' to reach its own no-device check.
                form.GetType().GetMethod("downloadBtn_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form.downloadBtn, EventArgs.Empty})
                Assert.True(form.Port1ChkBox.Checked)
                ' Each entry is "caption: message", and they are in answer order, so the first
                ' comes from the send and the last from the read.
                Assert.Equal("Send Program: No USB device is connected. The program was not sent.", UI.Seen.First())
                Assert.Equal("Read From Device: No device is connected.", UI.Seen.Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub SerialDeviceIsFoundAndAPortThatCannotBeOpenedIsReported()
        ' One plain serial port and one USB serial port are listed; the form is expected to choose
        ' the USB one, and since that path is not a real device, opening it has to fail.
        Attach(Nothing, "/dev/ttyS77=ACPI\PNP0501\1;/dev/ttyLANDEVEL9=USB\VID_04B4&PID_B725\7")
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                Assert.Equal("Device connected (/dev/ttyLANDEVEL9)", form.ProgramStatusLabel.Text)
                Assert.True(form.downloadBtn.Enabled)
                form.Btn01.PerformClick()
                form.Port1ChkBox.Checked = True
                form.downloadBtn.PerformClick()
                Assert.StartsWith("Read Failed: The device on /dev/ttyLANDEVEL9 could not be read", Assert.Single(UI.Seen))
                Assert.True(form.Port1ChkBox.Checked)
                ' After the failed read, the form's serial port must be left closed.
                Assert.False(CType(Inside(form, "com"), Ports.SerialPort).IsOpen)
            End Sub)
        ' This clears the serial entries so later tests do not find the device.
        Attach(Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub ParseBtnDataCOMPortUnpacksTheSerialRows()
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                ' Row 0 of the form's private buffer is filled by hand, and then the parser is
                ' called by name, as if that row had arrived over the serial port.
                Dim rows = CType(Inside(form, "deviceArray"), Byte(,))
                Dim first As Byte() = {1, 3, 1, &HA0, 0, &HFF, 0, 0, &HFF, &H80, 0, 0, 45, 5, 0, 2, 4, &H80, 0, 0, &HFF}
                For b As Integer = 0 To first.Length - 1
                    rows(0, b) = first(b)
                Next
                Inside(form, "ParseBtnDataCOMPort")
                ' The twenty port boxes are found by their control names, so ports(0) is port 1.
                Dim ports = Enumerable.Range(1, 20).Select(Function(p) CType(form.PortsGrpBox.Controls("Port" & p & "ChkBox"), CheckBox).Checked).ToArray()
                Assert.Equal({True, False, True}, ports.Take(3))
                Assert.Equal({False, True, True, True, True}, ports.Skip(15))
                Assert.True(form.ABtn17ChkBox.Checked And form.ABtn18ChkBox.Checked And form.DBtn01ChkBox.Checked)
                Assert.False(form.ABtn16ChkBox.Checked Or form.DBtn02ChkBox.Checked)
                Assert.True(form.TimerModeMin.Checked And form.dualDelayChkBox.Checked)
                Assert.Equal("45", form.TimerValueMin.Text)
                Assert.Equal({5, 0, 2, 4}, {form.WigWagOptions.SelectedIndex, form.sirenaudio_options.SelectedIndex, form.sirenspk1_options.SelectedIndex, form.sirenspk2_options.SelectedIndex})
                Assert.True(form.litebar01chkbox.Checked And form.litebar25ChkBox.Checked And form.litebar30ChkBox.Checked)
                Assert.False(form.litebar02ChkBox.Checked Or form.litebar24ChkBox.Checked)
            End Sub)
    End Sub
End Class
