' Edits, stores and transfers the settings of 29 programmable buttons. Each slot lives in
' BtnStruct, and only the selected slot (myBtn) is shown in the check boxes, radio buttons and
' lists: saveBtnConfig copies the controls into a slot and loadBtnConfig copies a slot back, and
' changeBtnClick calls them whenever the selection moves. SaveFile and openFile keep the slots as
' XML. SendPrg has SendBtn pack each slot into one USB output report, and downloadBtn_Click reads
' 29 rows back into deviceArray over USB or the serial port, which the two Parse routines unpack.
' Form1_Load must build the control collections before anything indexes them, and the controls
' must be stored into their slot before saving or sending, which SaveFile and SendPrg do
' themselves.
Imports CyUSB
Imports System.IO
Imports System.Array
Imports System.Threading

Namespace LandeVel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the output report for slot x (0 to 28). Byte 1 is the ID, 2 the action type, 3 the
    ''' dual-delay flag, 4 to 12 the packed port, activate and deactivate flags, 13 the timer, 14
    ''' the wig-wag, 15 to 17 the siren and 18 to 21 the lightbar flags. Bytes it does not assign
    ''' keep their earlier values: byte 0 always, and byte 13 for action types 0 and 1. That is why
    ''' SendPrg clears the buffer before each call. The Parse routines read back the same bit
    ''' layout.
    ''' </summary>
    Private Sub SendBtn(ByVal x As Integer)
        FenUSBDevice.Outputs.DataBuf(1) = CByte(BtnStruct(x).BtnID)

        Dim timerValue As Integer = 0

        ' An action type outside 0 to 3 leaves byte 2 as it was, so it stays 0 after SendPrg's
        ' clear.
        If (BtnStruct(x).BtnActionType = 0) Then
            FenUSBDevice.Outputs.DataBuf(2) = &H0
        ElseIf BtnStruct(x).BtnActionType = 1 Then
            FenUSBDevice.Outputs.DataBuf(2) = &H1
        ElseIf BtnStruct(x).BtnActionType = 2 Or BtnStruct(x).BtnActionType = 3 Then
            If BtnStruct(x).BtnActionType = 2 Then
                FenUSBDevice.Outputs.DataBuf(2) = &H2
            ElseIf BtnStruct(x).BtnActionType = 3 Then
                FenUSBDevice.Outputs.DataBuf(2) = &H3
            End If
            ' Only the timer modes send a timer byte, and it is clamped to one byte: 300 is sent
            ' as 255, and any negative value, such as -5, is sent as 60.
            timerValue = BtnStruct(x).BtnActionTimerVal
            If timerValue < 0 Then
                timerValue = 60
            ElseIf timerValue > 255 Then
                timerValue = 255
            End If
            FenUSBDevice.Outputs.DataBuf(13) = CByte(timerValue)
        End If

        ' The report carries only whether a dual delay is set, as 1 or 0; the delay amount itself
        ' is not written.
        If BtnStruct(x).DualDelayValue > 0 Then
            FenUSBDevice.Outputs.DataBuf(3) = &H1
        Else
            FenUSBDevice.Outputs.DataBuf(3) = &H0
        End If

        ' Packs eight flags into one byte, first element in the high bit. VB converts True to -1,
        ' so each set flag subtracts its weight and Math.Abs restores the sign. Example: APorts(0)
        ' and APorts(2) set gives -128 + -32 = -160, and Abs gives 160, which is &HA0, bits
        ' 10100000.
        Dim runningSUM As Decimal = 0
        ' The weight halves after each element (128, 64, ... 1), so the element at offset j inside
        ' its group of eight lands in bit 7 - j.
        Dim DivNum As Decimal = 128

        For loopCount As Integer = 0 To 7 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).APorts(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(4) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 8 To 15 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).APorts(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(5) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        ' Only four ports remain (16 to 19), weighted 128, 64, 32 and 16, so the low four bits of
        ' byte 6 stay zero. With ports 16 and 19 set the byte is 128 + 16 = 144.
        For loopCount As Integer = 16 To 19 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).APorts(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(6) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 0 To 7 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).ABtns(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(7) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 8 To 15 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).ABtns(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(8) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        ' Only two entries remain, weighted 128 and 64, so the byte is 0, 64, 128 or 192, and its
        ' low six bits are always zero.
        For loopCount As Integer = 16 To 17 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).ABtns(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(9) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 0 To 7 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).DBtns(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(10) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 8 To 15 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).DBtns(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(11) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 16 To 17 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).DBtns(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(12) = CByte(Math.Abs(runningSUM))

        Dim wigWag As Integer
        wigWag = BtnStruct(x).WigWagValue
        ' Anything outside 0 to 5 is sent as 0. This includes -1, which saveBtnConfig stores when
        ' no wig-wag entry is selected.
        If wigWag < 0 Or wigWag > 5 Then
            wigWag = 0
        End If
        FenUSBDevice.Outputs.DataBuf(14) = CByte(wigWag)

        Dim AudValue, Spk1Value, Spk2Value As Integer
        AudValue = BtnStruct(x).SirenaudioValue
        Spk1Value = BtnStruct(x).Sirenspk1Value
        Spk2Value = BtnStruct(x).Sirenspk2Value

        ' Negative values, such as the -1 stored for an empty list selection, are treated as 0.
        If AudValue <= 0 Then
            AudValue = 0
        End If
        If Spk1Value <= 0 Then
            Spk1Value = 0
        End If
        If Spk2Value <= 0 Then
            Spk2Value = 0
        End If
        ' A nonzero audio value takes priority and forces both speaker bytes to zero whatever the
        ' speakers hold. Only when audio is 0 are the speaker values sent. Example: audio 0,
        ' speaker 1 = 2, speaker 2 = 0 gives bytes 15 to 17 = 0, 2, 0.
        If AudValue > 0 Then
            FenUSBDevice.Outputs.DataBuf(15) = CByte(AudValue)
            FenUSBDevice.Outputs.DataBuf(16) = &H0
            FenUSBDevice.Outputs.DataBuf(17) = &H0
        ElseIf AudValue = 0 Then
            FenUSBDevice.Outputs.DataBuf(15) = &H0
            If Spk1Value > 0 Then
                FenUSBDevice.Outputs.DataBuf(16) = CByte(Spk1Value)
            Else
                FenUSBDevice.Outputs.DataBuf(16) = &H0
            End If
            If Spk2Value > 0 Then
                FenUSBDevice.Outputs.DataBuf(17) = CByte(Spk2Value)
            Else
                FenUSBDevice.Outputs.DataBuf(17) = &H0
            End If
        End If


        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 0 To 7 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).LightbarOptions(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(18) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 8 To 15 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).LightbarOptions(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(19) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        For loopCount As Integer = 16 To 23 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).LightbarOptions(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(20) = CByte(Math.Abs(runningSUM))

        DivNum = 128
        runningSUM = 0

        ' The last group has six options (24 to 29), weighted 128 down to 4, so the low two bits
        ' of byte 21 are always zero. The Parse routines drop those two bits when reading.
        For loopCount As Integer = 24 To 29 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).LightbarOptions(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(21) = CByte(Math.Abs(runningSUM))
    End Sub

    ''' <summary>
    ''' Rebuilds all 29 slots from the rows the serial port delivered. In these rows the fields
    ''' start at column 0: ID 0, type 1, dual delay 2, ports 3 to 5, activate 6 to 8, deactivate 9
    ''' to 11, timer 12, wig-wag 13, siren 14 to 16, lightbar 17 to 20. ParseBtnData does the same
    ''' with every column one higher.
    ''' </summary>
    Private Sub ParseBtnDataCOMPort()
        ' Clicking first stores the open controls into their slot and makes slot 0 the selection.
        ' The closing click then finds slot 0 already selected, so it only shows the loaded data
        ' and does not write stale controls over it.
        Btn01.PerformClick()

        For c = 0 To 28 Step 1

            Dim Binary1 As String = ""
            Dim Binary2 As String = ""
            Dim Binary3 As String = ""
            Dim Binary4 As String = ""
            Dim BinaryValue As String = ""

            SaveBtnStruct(c).BtnID = CSByte(deviceArray(c, 0))

            SaveBtnStruct(c).BtnActionType = CSByte(deviceArray(c, 1))

            ' The timer is taken only for the two timer modes. For other types the slot keeps
            ' whatever timer value it already had.
            If (SaveBtnStruct(c).BtnActionType = 2 Or SaveBtnStruct(c).BtnActionType = 3) Then
                SaveBtnStruct(c).BtnActionTimerVal = deviceArray(c, 12)
            End If

            SaveBtnStruct(c).DualDelayValue = CSByte(deviceArray(c, 2))

            ' Each byte becomes exactly eight binary digits, high bit first (5 becomes
            ' "00000101"). This reverses SendBtn's packing, so digit k is flag k.
            Binary1 = Convert.ToString(deviceArray(c, 3), 2).PadLeft(8, "0")
            Binary2 = Convert.ToString(deviceArray(c, 4), 2).PadLeft(8, "0")
            Binary3 = Convert.ToString(deviceArray(c, 5), 2).PadLeft(8, "0")


            BinaryValue = Binary1 & Binary2 & Binary3
            ' 24 digits minus the last four gives the 20 port flags. The dropped digits are the
            ' low bits of the third byte, which SendBtn always leaves zero. Example: bytes &HA0,
            ' 0, &H90 give ports 0, 2, 16 and 19 set.
            BinaryValue = BinaryValue.Remove(BinaryValue.Length - 4, 4)

            For k = 0 To (BinaryValue.Length - 1) Step 1
                ' Val of the digit yields 1 or 0, which is stored as True or False.
                SaveBtnStruct(c).APorts(k) = Val(BinaryValue.ElementAt(k))
            Next

            Binary1 = Convert.ToString(deviceArray(c, 6), 2).PadLeft(8, "0")
            Binary2 = Convert.ToString(deviceArray(c, 7), 2).PadLeft(8, "0")
            Binary3 = Convert.ToString(deviceArray(c, 8), 2).PadLeft(8, "0")


            BinaryValue = Binary1 & Binary2 & Binary3
            ' Three bytes minus six trailing digits leaves the 18 activate flags, matching the
            ' two-entry last byte SendBtn builds.
            BinaryValue = BinaryValue.Remove(BinaryValue.Length - 6, 6)

            For k = 0 To (BinaryValue.Length - 1) Step 1
                SaveBtnStruct(c).ABtns(k) = Val(BinaryValue.ElementAt(k))
            Next

            Binary1 = Convert.ToString(deviceArray(c, 9), 2).PadLeft(8, "0")
            Binary2 = Convert.ToString(deviceArray(c, 10), 2).PadLeft(8, "0")
            Binary3 = Convert.ToString(deviceArray(c, 11), 2).PadLeft(8, "0")


            BinaryValue = Binary1 & Binary2 & Binary3
            BinaryValue = BinaryValue.Remove(BinaryValue.Length - 6, 6)

            For k = 0 To (BinaryValue.Length - 1) Step 1
                SaveBtnStruct(c).DBtns(k) = Val(BinaryValue.ElementAt(k))
            Next
            SaveBtnStruct(c).WigWagValue = CSByte(deviceArray(c, 13))

            SaveBtnStruct(c).SirenaudioValue = CSByte(deviceArray(c, 14))

            SaveBtnStruct(c).Sirenspk1Value = CSByte(deviceArray(c, 15))

            SaveBtnStruct(c).Sirenspk2Value = CSByte(deviceArray(c, 16))


            Binary1 = Convert.ToString(deviceArray(c, 17), 2).PadLeft(8, "0")
            Binary2 = Convert.ToString(deviceArray(c, 18), 2).PadLeft(8, "0")
            Binary3 = Convert.ToString(deviceArray(c, 19), 2).PadLeft(8, "0")
            Binary4 = Convert.ToString(deviceArray(c, 20), 2).PadLeft(8, "0")

            BinaryValue = Binary1 & Binary2 & Binary3 & Binary4
            ' Remove with a single argument drops everything from that position to the end, here
            ' the last two digits, leaving 30 lightbar flags out of 32.
            BinaryValue = BinaryValue.Remove(BinaryValue.Length - 2)

            For k = 0 To (BinaryValue.Length - 1) Step 1
                SaveBtnStruct(c).LightbarOptions(k) = Val(BinaryValue.ElementAt(k))
            Next

        Next
        ' Arrays are reference types, so after this both names refer to one array, and later edits
        ' through BtnStruct also appear in SaveBtnStruct.
        BtnStruct = SaveBtnStruct
        ' Reading from the device does not change currFilePath, so the title keeps naming the last
        ' file, if any.
        Text = currFilePath
        Btn01.PerformClick()

        StatusBar.Text = "Data successfully loaded"

    End Sub
    ''' <summary>
    ''' USB form of ParseBtnDataCOMPort. Each field sits one column later (ID at 1 through lightbar
    ''' at 18 to 21), because downloadBtn_Click copies the input report from its byte 0. Column 0 is
    ''' not read here.
    ''' </summary>
    Private Sub ParseBtnData()
        Btn01.PerformClick()

        For c = 0 To 28 Step 1

            Dim Binary1 As String = ""
            Dim Binary2 As String = ""
            Dim Binary3 As String = ""
            Dim Binary4 As String = ""
            Dim BinaryValue As String = ""

            SaveBtnStruct(c).BtnID = CSByte(deviceArray(c, 1))

            SaveBtnStruct(c).BtnActionType = CSByte(deviceArray(c, 2))

            If (SaveBtnStruct(c).BtnActionType = 2 Or SaveBtnStruct(c).BtnActionType = 3) Then
                ' The timer is read from column 13 here, where the serial layout uses column 12.
                SaveBtnStruct(c).BtnActionTimerVal = deviceArray(c, 13)
            End If

            SaveBtnStruct(c).DualDelayValue = CSByte(deviceArray(c, 3))

            Binary1 = Convert.ToString(deviceArray(c, 4), 2).PadLeft(8, "0")
            Binary2 = Convert.ToString(deviceArray(c, 5), 2).PadLeft(8, "0")
            Binary3 = Convert.ToString(deviceArray(c, 6), 2).PadLeft(8, "0")


            BinaryValue = Binary1 & Binary2 & Binary3
            BinaryValue = BinaryValue.Remove(BinaryValue.Length - 4, 4)

            For k = 0 To (BinaryValue.Length - 1) Step 1
                SaveBtnStruct(c).APorts(k) = Val(BinaryValue.ElementAt(k))
            Next

            Binary1 = Convert.ToString(deviceArray(c, 7), 2).PadLeft(8, "0")
            Binary2 = Convert.ToString(deviceArray(c, 8), 2).PadLeft(8, "0")
            Binary3 = Convert.ToString(deviceArray(c, 9), 2).PadLeft(8, "0")


            BinaryValue = Binary1 & Binary2 & Binary3
            BinaryValue = BinaryValue.Remove(BinaryValue.Length - 6, 6)

            For k = 0 To (BinaryValue.Length - 1) Step 1
                SaveBtnStruct(c).ABtns(k) = Val(BinaryValue.ElementAt(k))
            Next

            Binary1 = Convert.ToString(deviceArray(c, 10), 2).PadLeft(8, "0")
            Binary2 = Convert.ToString(deviceArray(c, 11), 2).PadLeft(8, "0")
            Binary3 = Convert.ToString(deviceArray(c, 12), 2).PadLeft(8, "0")


            BinaryValue = Binary1 & Binary2 & Binary3
            BinaryValue = BinaryValue.Remove(BinaryValue.Length - 6, 6)

            For k = 0 To (BinaryValue.Length - 1) Step 1
                SaveBtnStruct(c).DBtns(k) = Val(BinaryValue.ElementAt(k))
            Next
            SaveBtnStruct(c).WigWagValue = CSByte(deviceArray(c, 14))

            SaveBtnStruct(c).SirenaudioValue = CSByte(deviceArray(c, 15))

            SaveBtnStruct(c).Sirenspk1Value = CSByte(deviceArray(c, 16))

            SaveBtnStruct(c).Sirenspk2Value = CSByte(deviceArray(c, 17))


            Binary1 = Convert.ToString(deviceArray(c, 18), 2).PadLeft(8, "0")
            Binary2 = Convert.ToString(deviceArray(c, 19), 2).PadLeft(8, "0")
            Binary3 = Convert.ToString(deviceArray(c, 20), 2).PadLeft(8, "0")
            Binary4 = Convert.ToString(deviceArray(c, 21), 2).PadLeft(8, "0")

            BinaryValue = Binary1 & Binary2 & Binary3 & Binary4
            BinaryValue = BinaryValue.Remove(BinaryValue.Length - 2)

            For k = 0 To (BinaryValue.Length - 1) Step 1
                SaveBtnStruct(c).LightbarOptions(k) = Val(BinaryValue.ElementAt(k))
            Next

        Next
        BtnStruct = SaveBtnStruct
        Text = currFilePath
        Btn01.PerformClick()

        StatusBar.Text = "Data successfully loaded"

    End Sub

    Private Sub AboutMitadorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutMitador.Show()
    End Sub

    Private Sub ViewSoftwareConfigurationGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MitadorGuide.Show()
    End Sub

    ''' <summary>
    ''' Returns the editor to an untitled, empty state. The controls stay disabled until a button is
    ''' picked, the colours are reset and the controls cleared, both slot arrays are reinitialised,
    ''' and the path is cleared so the next save asks for one.
    ''' </summary>
    Private Sub reloadForm()
        'initialization stuff
        Me.disableControls()
        Me.ResetBtnColor()
        ClearCfg()
        InitializeBtnStruct()
        InitializeSaveBtnStruct()
        currFilePath = Nothing

        ' ProgBtnArray is cleared over indices 0 to 29, one more entry than there are slots.
        For i As Integer = 0 To 29 Step 1
            ProgBtnArray(i) = False
        Next

        Text = "LandeVel-- Untitled File"
        ' Slots 19 to 28 (buttons 20 to 29) default to action type 1. This matches
        ' InputEnableConfig, which disables the standard mode for those buttons.
        BtnStruct(19).BtnActionType = 1
        BtnStruct(20).BtnActionType = 1
        BtnStruct(21).BtnActionType = 1
        BtnStruct(22).BtnActionType = 1
        BtnStruct(23).BtnActionType = 1
        BtnStruct(24).BtnActionType = 1
        BtnStruct(25).BtnActionType = 1
        BtnStruct(26).BtnActionType = 1
        BtnStruct(27).BtnActionType = 1
        BtnStruct(28).BtnActionType = 1
        ' The controls show the selected slot, so that moving to another button stores no stale
        ' settings into it.
        loadBtnConfig(myBtn)
    End Sub

    ''' <summary>
    ''' The collection is 1-based and its items are typed Object, so these colour properties are set
    ''' through late binding.
    ''' </summary>
    Private Sub ResetBtnColor()
        For i As Integer = 1 To 29 Step 1
            PrgBtnsCol(i).backcolor = Color.LightSkyBlue
            PrgBtnsCol(i).forecolor = Color.Black
        Next
    End Sub

    ''' <summary>
    ''' Clicking Btn01 first stores the open controls into their slot before the save question.
    ''' Whatever the answer, reloadForm then discards the configuration. Answering Yes with no
    ''' current path opens a save dialog first.
    ''' </summary>
    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        Dim PrgBtnsRes As DialogResult
        Btn01.PerformClick()

        PrgBtnsRes = MessageBox.Show("Do you want to Save the current file?", "Save Current File", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case PrgBtnsRes
            Case System.Windows.Forms.DialogResult.Yes
                SaveFile()
                StatusBar.Text = "Ready"

            Case Else
                StatusBar.Text = "Ready"
        End Select
        reloadForm()
        ' reloadForm leaves downloadBtn alone; here it is switched on only while a USB device is
        ' connected.
        If connected Then
            downloadBtn.Enabled = True
        End If

    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        Dim PrgBtnsRes As DialogResult
        ' Selecting slot 0 before openFile matters: openFile ends by clicking Btn01, and with slot
        ' 0 already selected that click only displays the loaded data.
        Btn01.PerformClick()

        PrgBtnsRes = MessageBox.Show("Do you want to Save the current file?", "Save Current File", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case PrgBtnsRes
            Case System.Windows.Forms.DialogResult.Yes
                SaveFile()
                ' If the open dialog is cancelled, or the file is not a valid configuration,
                ' openFile leaves the current configuration as it is.
                openFile()
            Case Else
                openFile()
        End Select
        If connected Then
            downloadBtn.Enabled = True
        End If
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveFile()
        If connected Then
            downloadBtn.Enabled = True
        End If
    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, SendPrgBtn.Click
        SendPrg()
    End Sub


    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        MitadorGuide.Show()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        AboutMitador.Show()
    End Sub

    ''' <summary>
    ''' Reads the digits right to left, giving the i-th digit from the end the weight 2^(i-1). "101"
    ''' gives 1*1 + 0*2 + 1*4 = 5. A character that is not a number makes CDbl throw. The result is
    ''' also shown in a message box.
    ''' </summary>
    Public Function ToDecimal(ByRef binary As String) As Integer


        Const Base As Short = 2
        Dim i As Short
        ToDecimal = 0

        Dim FinalInt As Integer = 0

        For i = 1 To Len(binary)
            FinalInt = FinalInt + CDbl(Mid(binary, Len(binary) - i + 1, 1)) * Base ^ (i - 1)
        Next i
        ToDecimal = FinalInt
        MessageBox.Show(FinalInt)
    End Function

    ''' <summary>
    ''' Shows each step of packing the first eight port flags of slot 0, the same way SendBtn builds
    ''' byte 4. CInt(True) is -1, so TestInt runs negative until the final Math.Abs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TestInt As Integer = 0
        Dim NumIncre As Integer = 128 'number I am adding
        MessageBox.Show("integer value: " & TestInt.ToString)
        MessageBox.Show("DivNum value: " & NumIncre.ToString)
        For loopCount As Integer = 0 To 7 Step 1

            TestInt = (NumIncre * (CInt(BtnStruct(0).APorts(loopCount)))) + TestInt
            ' The / operator gives a Double that is rounded back to Integer. After the last step 1
            ' / 2 = 0.5 rounds to even, so NumIncre ends at 0.
            NumIncre = NumIncre / 2
            MessageBox.Show("Port value: " & BtnStruct(0).APorts(loopCount).ToString)
            MessageBox.Show("integer value: " & TestInt.ToString)
            MessageBox.Show("DivNum value: " & NumIncre.ToString)

        Next
        TestInt = Math.Abs(TestInt)
        MessageBox.Show("Final integer Value: " & TestInt.ToString)

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Port1Text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Each tick only switches the timer on again with a 2 ms interval; nothing else is done.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = True
        Timer2.Interval = 2
    End Sub


    Private Sub MainBtnGrpBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' CheckedChanged fires on unchecking as well as checking. These handlers set the same state
    ''' either way, so the timer fields follow whichever mode ends up checked.
    ''' </summary>
    Private Sub StndrMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StndrMode.CheckedChanged
        TimerValueSec.Enabled = False
        TimerValueMin.Enabled = False
    End Sub

    Private Sub MntMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MntMode.CheckedChanged
        TimerValueSec.Enabled = False
        TimerValueMin.Enabled = False
    End Sub

    ''' <summary>
    ''' Only the seconds field is editable in this mode; TimerModeMin_CheckedChanged does the mirror
    ''' image for minutes.
    ''' </summary>
    Private Sub TimerMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerModeSec.CheckedChanged
        TimerValueSec.Enabled = True
        TimerValueMin.Enabled = False
    End Sub

    Private Sub TimerModeMin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerModeMin.CheckedChanged
        TimerValueMin.Enabled = True
        TimerValueSec.Enabled = False
    End Sub

    ''' <summary>
    ''' The collections must exist before reloadForm, because ResetBtnColor, ClearCfg and
    ''' loadBtnConfig index them. findDevice runs last so the status reflects the finished form.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CreateConfigColl()
        CreateBtnColl()
        reloadForm()
        findDevice()
    End Sub

    ''' <summary>
    ''' Looks for the controller on USB and on the serial ports present now; the status bar says
    ''' what was found and downloadBtn is offered while a device is connected.
    ''' </summary>
    Private Sub findDevice()
        ' The HID device list is created only once. The two handlers make findDevice run again on
        ' every attach and removal, which keeps the status and downloadBtn current.
        If usbDevices Is Nothing Then
            usbDevices = New USBDeviceList(CyConst.DEVICES_HID)
            AddHandler usbDevices.DeviceAttached, AddressOf findDevice
            AddHandler usbDevices.DeviceRemoved, AddressOf findDevice
        End If
        ' The indexer returns the device matching VID and PID, or Nothing, and connected records
        ' which.
        FenUSBDevice = usbDevices(VID, PID)
        connected = FenUSBDevice IsNot Nothing

        q = mos.Get
        ' X4 formats four upper-case hex digits, so VID2 = 10 gives "VID_000A". Ports whose
        ' PNPDeviceID contains this text are taken as the device.
        vidPid = "VID_" & VID2.ToString("X4") & "&PID_" & PID2.ToString("X4")
        comPortConnected = False
        For Each port As System.Management.ManagementObject In q
            If CStr(port("PNPDeviceID")).Contains(vidPid) Then
                Dim caption As String = port("Caption")
                ' The caption ends with the port name in parentheses, so "USB Serial Device
                ' (COM3)" yields "COM3". When several ports match, the last one wins. The port is
                ' only created here; downloadBtn_Click opens it.
                portName = caption.Substring(caption.LastIndexOf("(") + 1).TrimEnd(")"c)
                com = New System.IO.Ports.SerialPort(portName)
                comPortConnected = True
            End If
        Next

        ' A USB connection takes precedence over a serial one in the status text.
        If connected Then
            ProgramStatusLabel.Text = "Device connected (USB)"
        ElseIf comPortConnected Then
            ProgramStatusLabel.Text = "Device connected (" & portName & ")"
        Else
            ProgramStatusLabel.Text = "No device connected"
        End If
        downloadBtn.Enabled = connected Or comPortConnected
    End Sub

    Private Sub StatusBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBtn.Click
        findDevice()
        MessageBox.Show(ProgramStatusLabel.Text, "Device Status")
    End Sub

    ''' <summary>
    ''' Sends the 29 buttons to the USB device, one output report each. The report is cleared
    ''' first, because SendBtn leaves the bytes it does not write as they were.
    ''' </summary>
    Private Sub SendPrg()
        ' Sending needs the USB connection; a device found only on a serial port is refused here.
        If Not connected Then
            MessageBox.Show("No USB device is connected. The program was not sent.", "Send Program", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        ' Storing the controls first makes the selected slot's latest edits part of what is sent.
        saveBtnConfig(myBtn)
        Form2.Show()
        For x As Integer = 0 To 28
            Array.Clear(FenUSBDevice.Outputs.DataBuf, 0, FenUSBDevice.Outputs.DataBuf.Length)
            SendBtn(x)
            ' The first failed write ends the transfer. Earlier buttons have already gone to the
            ' device and later ones are not sent.
            If Not FenUSBDevice.WriteOutput() Then
                Form2.Close()
                MessageBox.Show("Button " & (x + 1) & " could not be sent to the device.", "Send Program Failed", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            Form2.DeviceStatusTex.AppendText("Button " & (x + 1) & " sent to device" & Environment.NewLine)
        Next
        Form2.Close()
        StatusBar.Text = "Program sent to the device"
    End Sub

    ''' <summary>
    ''' Reads the 29 buttons back from the device, over USB when it is connected there, else over
    ''' the serial port: a one-byte request, then 29 rows of 23 bytes.
    ''' </summary>
    Private Sub downloadBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downloadBtn.Click
        ' Each of the 29 reads fills one row with the report's first 23 bytes. The number of bytes
        ' is fixed by the loop, not taken from the report.
        If connected Then
            For c As Integer = 0 To 28
                If Not FenUSBDevice.ReadInput() Then
                    MessageBox.Show("The device did not answer.", "Read Failed", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Return
                End If
                For b As Integer = 0 To 22
                    deviceArray(c, b) = FenUSBDevice.Inputs.DataBuf(b)
                Next
            Next
            ParseBtnData()
        ElseIf comPortConnected Then
            Try
                ' With a two-second limit a silent device raises a timeout. The Catch below
                ' reports it.
                com.ReadTimeout = 2000
                com.Open()
                ' The first byte of DataBuffer is sent as the request; the device then answers
                ' with 29 rows.
                com.Write(DataBuffer, 0, 1)
                For c As Integer = 0 To 28
                    Dim count As Integer = 0
                    ' A serial Read may return fewer bytes than asked. count advances the offset
                    ' until the full 23-byte row is in, and a timeout throws instead of looping
                    ' forever.
                    While count < 23
                        count += com.Read(DataBufferRecieve, count, 23 - count)
                    End While
                    For b As Integer = 0 To 22
                        deviceArray(c, b) = DataBufferRecieve(b)
                    Next
                Next
            Catch ex As Exception
                MessageBox.Show("The device on " & portName & " could not be read: " & ex.Message, "Read Failed", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ' Returning from Catch still runs Finally, so the port is closed. The parse is
                ' skipped, and the slots keep their previous contents.
                Return
            Finally
                com.Close()
            End Try
            ParseBtnDataCOMPort()
        Else
            MessageBox.Show("No device is connected.", "Read From Device", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all 29 programming buttons.
    ''' </summary>
    Private Sub PrgBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn01.Click, Btn02.Click, Btn03.Click, Btn04.Click, Btn05.Click, Btn06.Click, Btn07.Click, Btn08.Click, Btn09.Click, Btn10.Click, Btn11.Click, Btn12.Click, Btn13.Click, Btn14.Click, Btn15.Click, Btn16.Click, Btn17.Click, Btn18.Click, Btn19.Click, Btn20.Click, Btn21.Click, Btn22.Click, Btn23.Click, Btn24.Click, Btn25.Click, Btn26.Click, Btn27.Click, Btn28.Click, Btn29.Click
        changeBtnClick(sender)
    End Sub

    ''' <summary>
    ''' Selects a button. Moving to another button first stores the controls into the one selected
    ''' before; clicking the selected button only shows its stored settings again.
    ''' </summary>
    Private Sub changeBtnClick(ByVal sender As Object)
        Dim index As Integer
        For i As Integer = 1 To 29
            ' Matching is by reference against the 1-based collection. A sender not found there
            ' leaves index at 0.
            If PrgBtnsCol(i) Is sender Then index = i - 1
        Next
        ' The old slot is stored before InputEnableConfig runs, because it unchecks StndrMode and
        ' would otherwise change the controls before they are saved. Re-clicking the selected
        ' button skips the store, so unsaved edits are replaced by the slot's stored settings.
        If index <> myBtn Then saveBtnConfig(myBtn)
        ResetBtnColor()
        BtnRef = sender
        BtnRef.BackColor = Color.Orange
        myBtn = index
        ' Buttons 20 to 29 are inputs, which reloadForm starts in momentary mode.
        If index >= 19 Then
            InputEnableConfig()
        Else
            BtnEnableConfig()
        End If
        loadBtnConfig(index)
    End Sub

    ''' <summary>
    ''' Stores the controls into BtnStruct(n). The stored wig-wag and siren values are the index of
    ''' the chosen entry; the timer value is read from the field of the chosen timer mode.
    ''' </summary>
    Private Sub saveBtnConfig(ByVal n As Integer)
        ' The VB Collections start at 1, so check box k + 1 maps to flag k.
        For k As Integer = 0 To 19
            BtnStruct(n).APorts(k) = APortsCol(k + 1).Checked
        Next
        For k As Integer = 0 To 17
            BtnStruct(n).ABtns(k) = ABtnsCol(k + 1).Checked
            BtnStruct(n).DBtns(k) = DBtnCol(k + 1).Checked
        Next
        For k As Integer = 0 To 29
            BtnStruct(n).LightbarOptions(k) = lightbarCol(k + 1).Checked
        Next
        ' If no mode is checked, BtnActionType keeps its previous value. Only the checked timer
        ' mode overwrites the timer value.
        If StndrMode.Checked Then BtnStruct(n).BtnActionType = 0
        If MntMode.Checked Then BtnStruct(n).BtnActionType = 1
        If TimerModeSec.Checked Then
            BtnStruct(n).BtnActionType = 2
            ' Val reads the leading number and stops at other characters, so "15s" gives 15 and ""
            ' gives 0.
            BtnStruct(n).BtnActionTimerVal = Val(TimerValueSec.Text)
        End If
        If TimerModeMin.Checked Then
            BtnStruct(n).BtnActionType = 3
            BtnStruct(n).BtnActionTimerVal = Val(TimerValueMin.Text)
        End If
        ' SelectedIndex is -1 when no entry is chosen. That -1 is stored as is, and SendBtn sends
        ' it as 0.
        BtnStruct(n).WigWagValue = WigWagOptions.SelectedIndex
        BtnStruct(n).SirenaudioValue = sirenaudio_options.SelectedIndex
        BtnStruct(n).Sirenspk1Value = sirenspk1_options.SelectedIndex
        BtnStruct(n).Sirenspk2Value = sirenspk2_options.SelectedIndex
        ' A checked box is always stored as a value above 0: checked with "" or "0" stores 1, and
        ' checked with "5" stores 5. This lets loadBtnConfig recover the check state from the
        ' value alone.
        If Not dualDelayChkBox.Checked Then
            BtnStruct(n).DualDelayValue = 0
        ElseIf Val(DualDelayText.Text) > 0 Then
            BtnStruct(n).DualDelayValue = Val(DualDelayText.Text)
        Else
            BtnStruct(n).DualDelayValue = 1
        End If
    End Sub

    ''' <summary>
    ''' Shows BtnStruct(n) in the controls: the reverse of saveBtnConfig.
    ''' </summary>
    Private Sub loadBtnConfig(ByVal n As Integer)
        ' Flag k goes back into check box k + 1, the same 1-based mapping that saveBtnConfig uses.
        For k As Integer = 0 To 19
            APortsCol(k + 1).Checked = BtnStruct(n).APorts(k)
        Next
        For k As Integer = 0 To 17
            ABtnsCol(k + 1).Checked = BtnStruct(n).ABtns(k)
            DBtnCol(k + 1).Checked = BtnStruct(n).DBtns(k)
        Next
        For k As Integer = 0 To 29
            lightbarCol(k + 1).Checked = BtnStruct(n).LightbarOptions(k)
        Next
        ' Setting these radio buttons fires their CheckedChanged handlers, which enable the timer
        ' field that belongs to the stored mode.
        StndrMode.Checked = BtnStruct(n).BtnActionType = 0
        MntMode.Checked = BtnStruct(n).BtnActionType = 1
        TimerModeSec.Checked = BtnStruct(n).BtnActionType = 2
        TimerModeMin.Checked = BtnStruct(n).BtnActionType = 3
        ' The timer value appears only in the field of the stored mode. The other field is emptied
        ' so that a later save reads no stale number.
        TimerValueSec.Text = If(BtnStruct(n).BtnActionType = 2, CStr(BtnStruct(n).BtnActionTimerVal), "")
        TimerValueMin.Text = If(BtnStruct(n).BtnActionType = 3, CStr(BtnStruct(n).BtnActionTimerVal), "")
        WigWagOptions.SelectedIndex = BtnStruct(n).WigWagValue
        sirenaudio_options.SelectedIndex = BtnStruct(n).SirenaudioValue
        sirenspk1_options.SelectedIndex = BtnStruct(n).Sirenspk1Value
        sirenspk2_options.SelectedIndex = BtnStruct(n).Sirenspk2Value
        dualDelayChkBox.Checked = BtnStruct(n).DualDelayValue > 0
        ' A delay of 0 shows an unchecked box and an empty field, which saveBtnConfig turns back
        ' into 0.
        DualDelayText.Text = If(BtnStruct(n).DualDelayValue > 0, CStr(BtnStruct(n).DualDelayValue), "")
    End Sub

    ''' <summary>
    ''' Each Clear button unchecks the check boxes of its own group.
    ''' </summary>
    Private Sub ClearGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAPorts.Click, ClearDPorts.Click, ClearDBtns.Click, clearlitebar.Click
        ' Defaults to the lightbar group for clearlitebar. ClearDPorts clears the activate-button
        ' boxes and ClearDBtns the deactivate boxes. Only the controls change; BtnStruct is
        ' updated at the next saveBtnConfig.
        Dim group As Collection = lightbarCol
        If sender Is ClearAPorts Then group = APortsCol
        If sender Is ClearDPorts Then group = ABtnsCol
        If sender Is ClearDBtns Then group = DBtnCol
        For Each box As CheckBox In group
            box.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Gives the 29 button slots their defaults and numbers them 1 to 29.
    ''' </summary>
    Private Sub InitializeBtnStruct()
        ' Initialize is called on each slot, and then the slot is given the ID i + 1, so slot 0 is
        ' button 1.
        For i As Integer = 0 To 28
            BtnStruct(i).Initialize()
            BtnStruct(i).BtnID = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Same defaults for SaveBtnStruct, which the Parse routines fill and openFile replaces.
    ''' </summary>
    Private Sub InitializeSaveBtnStruct()
        For i As Integer = 0 To 28
            SaveBtnStruct(i).Initialize()
            SaveBtnStruct(i).BtnID = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Turns off what BtnEnableConfig turns on, until a button is picked.
    ''' </summary>
    Private Sub disableControls()
        sirenspk1_options.Enabled = False
        sirenspk2_options.Enabled = False
        sirenaudio_options.Enabled = False
        WigWagOptions.Enabled = False
        PortsGrpBox.Enabled = False
        DBtnGrpBox.Enabled = False
        StndrMode.Enabled = False
        MntMode.Enabled = False
        TimerModeSec.Enabled = False
        TimerModeMin.Enabled = False
        dualDelayChkBox.Enabled = False
        lightbarGrpBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Setup for buttons 20 to 29. The activate-button group is enabled, and the standard mode is
    ''' disabled and unchecked.
    ''' </summary>
    Private Sub InputEnableConfig()
        sirenspk1_options.Enabled = True
        sirenspk2_options.Enabled = True
        sirenaudio_options.Enabled = True
        WigWagOptions.Enabled = True
        PortsGrpBox.Enabled = True
        ActBtnGrpBox.Enabled = True
        DBtnGrpBox.Enabled = True
        StndrMode.Enabled = False
        StndrMode.Checked = False
        MntMode.Enabled = True
        TimerModeSec.Enabled = True
        TimerModeMin.Enabled = True
        dualDelayChkBox.Enabled = True
        lightbarGrpBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Setup for buttons 1 to 19. The activate-button group is disabled and the standard mode is
    ''' available.
    ''' </summary>
    Private Sub BtnEnableConfig()
        sirenspk1_options.Enabled = True
        sirenspk2_options.Enabled = True
        sirenaudio_options.Enabled = True
        WigWagOptions.Enabled = True
        PortsGrpBox.Enabled = True
        ActBtnGrpBox.Enabled = False
        DBtnGrpBox.Enabled = True
        StndrMode.Enabled = True
        MntMode.Enabled = True
        TimerModeSec.Enabled = True
        TimerModeMin.Enabled = True
        dualDelayChkBox.Enabled = True
        lightbarGrpBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the lookup collections that tie each check box to a slot in the button structure;
    ''' the order of Add calls sets the slot index, so reordering breaks the mapping to APorts,
    ''' ABtns, DBtns and LightbarOptions.
    ''' </summary>
    Private Sub CreateConfigColl()
        'Create a collection for all Port CheckBoxes
        APortsCol.Add(Port1ChkBox, "Port1")
        ' Collection keys must be unique, so running CreateConfigColl a second time would throw at
        ' the first repeated key; Form1_Load runs it once.
        APortsCol.Add(Port2ChkBox, "Port2")
        APortsCol.Add(Port3ChkBox, "Port3")
        APortsCol.Add(Port4ChkBox, "Port4")
        APortsCol.Add(Port5ChkBox, "Port5")
        APortsCol.Add(Port6ChkBox, "Port6")
        APortsCol.Add(Port7ChkBox, "Port7")
        APortsCol.Add(Port8ChkBox, "Port8")
        APortsCol.Add(Port9ChkBox, "Port9")
        APortsCol.Add(Port10ChkBox, "Port10")
        APortsCol.Add(Port11ChkBox, "Port11")
        APortsCol.Add(Port12ChkBox, "Port12")
        APortsCol.Add(Port13ChkBox, "Port13")
        APortsCol.Add(Port14ChkBox, "Port14")
        APortsCol.Add(Port15ChkBox, "Port15")
        APortsCol.Add(Port16ChkBox, "Port16")
        APortsCol.Add(Port17ChkBox, "Port17")
        APortsCol.Add(Port18ChkBox, "Port18")
        APortsCol.Add(Port19ChkBox, "Port19")
        APortsCol.Add(Port20ChkBox, "Port20")
        'Create a collection for all Port labels
        PortsLabelCol.Add(Port1Text, "Port1Text")
        PortsLabelCol.Add(Port2Text, "Port2Text")
        PortsLabelCol.Add(Port3Text, "Port3Text")
        PortsLabelCol.Add(Port4Text, "Port4Text")
        PortsLabelCol.Add(Port5Text, "Port5Text")
        PortsLabelCol.Add(Port6Text, "Port6Text")
        PortsLabelCol.Add(Port7Text, "Port7Text")
        PortsLabelCol.Add(Port8Text, "Port8Text")
        PortsLabelCol.Add(Port9Text, "Port9Text")
        PortsLabelCol.Add(Port10Text, "Port10Text")
        PortsLabelCol.Add(Port11Text, "Port11Text")
        PortsLabelCol.Add(Port12Text, "Port12Text")
        PortsLabelCol.Add(Port13Text, "Port13Text")
        PortsLabelCol.Add(Port14Text, "Port14Text")
        PortsLabelCol.Add(Port15Text, "Port15Text")
        PortsLabelCol.Add(Port16Text, "Port16Text")
        PortsLabelCol.Add(Port17Text, "Port17Text")
        PortsLabelCol.Add(Port18Text, "Port18Text")
        PortsLabelCol.Add(Port19Text, "Port19Text")
        PortsLabelCol.Add(Port20Text, "Port20Text")
        'Create a collection for Button Activation
        ABtnsCol.Add(ABtn1ChkBox, "ABtn1")
        ABtnsCol.Add(ABtn2ChkBox, "ABtn2")
        ABtnsCol.Add(ABtn3ChkBox, "ABtn3")
        ABtnsCol.Add(ABtn4ChkBox, "ABtn4")
        ABtnsCol.Add(ABtn5ChkBox, "ABtn5")
        ABtnsCol.Add(ABtn6ChkBox, "ABtn6")
        ABtnsCol.Add(ABtn7ChkBox, "ABtn7")
        ABtnsCol.Add(ABtn8ChkBox, "ABtn8")
        ABtnsCol.Add(ABtn9ChkBox, "ABtn9")
        ABtnsCol.Add(ABtn10ChkBox, "ABtn10")
        ABtnsCol.Add(ABtn11ChkBox, "ABtn11")
        ABtnsCol.Add(ABtn12ChkBox, "ABtn12")
        ABtnsCol.Add(ABtn13ChkBox, "ABtn13")
        ABtnsCol.Add(ABtn14ChkBox, "ABtn14")
        ABtnsCol.Add(ABtn15ChkBox, "ABtn15")
        ABtnsCol.Add(ABtn16ChkBox, "ABtn16")
        ABtnsCol.Add(ABtn17ChkBox, "ABtn17")
        ABtnsCol.Add(ABtn18ChkBox, "ABtn18")
        'Create a collectionfor Button Deactivation
        DBtnCol.Add(DBtn01ChkBox, "DBtn1")
        DBtnCol.Add(DBtn02ChkBox, "DBtn2")
        DBtnCol.Add(DBtn03ChkBox, "DBtn3")
        DBtnCol.Add(DBtn04ChkBox, "DBtn4")
        DBtnCol.Add(DBtn05ChkBox, "DBtn5")
        DBtnCol.Add(DBtn06ChkBox, "DBtn6")
        DBtnCol.Add(DBtn07ChkBox, "DBtn7")
        DBtnCol.Add(DBtn08ChkBox, "DBtn8")
        DBtnCol.Add(DBtn09ChkBox, "DBtn9")
        DBtnCol.Add(DBtn10ChkBox, "DBtn10")
        DBtnCol.Add(DBtn11ChkBox, "DBtn11")
        DBtnCol.Add(DBtn12ChkBox, "DBtn12")
        DBtnCol.Add(DBtn13ChkBox, "DBtn13")
        DBtnCol.Add(DBtn14ChkBox, "DBtn14")
        DBtnCol.Add(DBtn15ChkBox, "DBtn15")
        DBtnCol.Add(DBtn16ChkBox, "DBtn16")
        DBtnCol.Add(DBtn17ChkBox, "DBtn17")
        DBtnCol.Add(DBtn18ChkBox, "DBtn18")
        'Create a collection for Lightbar
        lightbarCol.Add(litebar01chkbox, "lightbar1")
        lightbarCol.Add(litebar02ChkBox, "lightbar2")
        lightbarCol.Add(litebar03ChkBox, "lightbar3")
        lightbarCol.Add(litebar04ChkBox, "lightbar4")
        lightbarCol.Add(litebar05ChkBox, "lightbar5")
        lightbarCol.Add(litebar06ChkBox, "lightbar6")
        lightbarCol.Add(litebar07ChkBox, "lightbar7")
        lightbarCol.Add(litebar08ChkBox, "lightbar8")
        lightbarCol.Add(litebar09ChkBox, "lightbar9")
        lightbarCol.Add(litebar10ChkBox, "lightbar10")
        lightbarCol.Add(litebar11ChkBox, "lightbar11")
        lightbarCol.Add(litebar12ChkBox, "lightbar12")
        lightbarCol.Add(litebar13ChkBox, "lightbar13")
        lightbarCol.Add(litebar14ChkBox, "lightbar14")
        lightbarCol.Add(litebar15ChkBox, "lightbar15")
        lightbarCol.Add(litebar16ChkBox, "lightbar16")
        lightbarCol.Add(litebar17ChkBox, "lightbar17")
        lightbarCol.Add(litebar18ChkBox, "lightbar18")
        lightbarCol.Add(litebar19ChkBox, "lightbar19")
        lightbarCol.Add(litebar20ChkBox, "lightbar20")
        lightbarCol.Add(litebar21ChkBox, "lightbar21")
        lightbarCol.Add(litebar22ChkBox, "lightbar22")
        lightbarCol.Add(litebar23ChkBox, "lightbar23")
        lightbarCol.Add(litebar24ChkBox, "lightbar24")
        lightbarCol.Add(litebar25ChkBox, "lightbar25")
        lightbarCol.Add(litebar26ChkBox, "lightbar26")
        lightbarCol.Add(litebar27ChkBox, "lightbar27")
        lightbarCol.Add(litebar28ChkBox, "lightbar28")
        lightbarCol.Add(litebar29ChkBox, "lightbar29")
        lightbarCol.Add(litebar30ChkBox, "lightbar30")
        'Create a collection for Button Options
        BtnCfgCol.Add(StndrMode, "Stander")
        BtnCfgCol.Add(MntMode, "Moment")
        BtnCfgCol.Add(TimerModeSec, "TimerModeSec")
        BtnCfgCol.Add(TimerModeMin, "TimerModeMin")
        BtnCfgCol.Add(TimerValueSec, "TimerValueSec")
        BtnCfgCol.Add(TimerValueMin, "TimerValueMin")
        BtnCfgCol.Add(sirenspk1_options, "SirenSpk1")
        BtnCfgCol.Add(sirenspk2_options, "SirenSpk2")
        BtnCfgCol.Add(sirenaudio_options, "SirenAudio")
        BtnCfgCol.Add(dualDelayChkBox, "dualdelay")
        BtnCfgCol.Add(WigWagOptions, "WigWagOptions")
    End Sub

    ''' <summary>
    ''' The 29 programming buttons, in the order of BtnStruct.
    ''' </summary>
    Private Sub CreateBtnColl()
        'Create a collection for Programing Control buttons
        PrgBtnsCol.Add(Btn01, "Btn1")
        ' Position i in this collection is slot i - 1 of BtnStruct. changeBtnClick and
        ' ResetBtnColor rely on that order.
        PrgBtnsCol.Add(Btn02, "Btn2")
        PrgBtnsCol.Add(Btn03, "Btn3")
        PrgBtnsCol.Add(Btn04, "Btn4")
        PrgBtnsCol.Add(Btn05, "Btn5")
        PrgBtnsCol.Add(Btn06, "Btn6")
        PrgBtnsCol.Add(Btn07, "Btn7")
        PrgBtnsCol.Add(Btn08, "Btn8")
        PrgBtnsCol.Add(Btn09, "Btn9")
        PrgBtnsCol.Add(Btn10, "Btn10")
        PrgBtnsCol.Add(Btn11, "Btn11")
        PrgBtnsCol.Add(Btn12, "Btn12")
        PrgBtnsCol.Add(Btn13, "Btn13")
        PrgBtnsCol.Add(Btn14, "Btn14")
        PrgBtnsCol.Add(Btn15, "Btn15")
        PrgBtnsCol.Add(Btn16, "Btn16")
        PrgBtnsCol.Add(Btn17, "Btn17")
        PrgBtnsCol.Add(Btn18, "Btn18")
        PrgBtnsCol.Add(Btn19, "Btn19")
        PrgBtnsCol.Add(Btn20, "Btn20")
        PrgBtnsCol.Add(Btn21, "Btn21")
        PrgBtnsCol.Add(Btn22, "Btn22")
        PrgBtnsCol.Add(Btn23, "Btn23")
        PrgBtnsCol.Add(Btn24, "Btn24")
        PrgBtnsCol.Add(Btn25, "Btn25")
        PrgBtnsCol.Add(Btn26, "Btn26")
        PrgBtnsCol.Add(Btn27, "Btn27")
        PrgBtnsCol.Add(Btn28, "Btn28")
        PrgBtnsCol.Add(Btn29, "Btn29")
    End Sub

    ''' <summary>
    ''' Puts the editing controls back to blank. It does not touch BtnStruct.
    ''' </summary>
    Private Sub ClearCfg()
        For Each temp As CheckBox In APortsCol
            temp.Checked = False
        Next
        For Each temp As CheckBox In ABtnsCol
            temp.Checked = False
        Next
        For Each temp As CheckBox In DBtnCol
            temp.Checked = False
        Next
        For Each temp As CheckBox In lightbarCol
            temp.Checked = False
        Next
        ' Check boxes are unchecked, text boxes emptied and list boxes set to their first entry.
        ' Items of any other type are left as they are.
        For Each temp As Control In BtnCfgCol
            If TypeOf temp Is CheckBox Then
                CType(temp, CheckBox).Checked = False
            ElseIf TypeOf temp Is TextBox Then
                CType(temp, TextBox).Clear()
            ElseIf TypeOf temp Is ListBox Then
                CType(temp, ListBox).ClearSelected()
                CType(temp, ListBox).SelectedIndex = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the configuration as XML to currFilePath, or asks for a path first. The button being
    ''' edited is stored first, so the file includes its latest changes.
    ''' </summary>
    Private Sub SaveFile()
        saveBtnConfig(myBtn)
        If currFilePath Is Nothing Then
            ' SaveFileAs calls back into SaveFile once a path is chosen. If its dialog is
            ' cancelled, nothing is written and the path stays empty.
            SaveFileAs()
            If connected Then downloadBtn.Enabled = True
            Return
        End If
        StatusBar.Text = "Saving file..."
        ' Turns a flag array into a digit string, for example {True, False, True} becomes "101".
        ' openFile reads it back digit by digit.
        Dim bits = Function(flags As Boolean()) String.Concat(flags.Select(Function(f) If(f, "1", "0")))
        Dim textWriter As System.Xml.XmlTextWriter = Nothing
        Try
            ' Opening the writer by path creates the file, or overwrites an existing one.
            textWriter = New System.Xml.XmlTextWriter(currFilePath, System.Text.Encoding.UTF8)
            ' Passing True writes standalone="yes" in the XML declaration.
            textWriter.WriteStartDocument(True)
            textWriter.Formatting = System.Xml.Formatting.Indented
            textWriter.Indentation = 2
            ' The five mode flags, then one Button element per programming button.
            textWriter.WriteStartElement("CtrlConfig")
            textWriter.WriteElementString("FlashMode", If(FlashMode, "1", "0"))
            textWriter.WriteElementString("StandbyMode", If(StandbyMode, "1", "0"))
            textWriter.WriteElementString("NightMode", If(NightMode, "1", "0"))
            textWriter.WriteElementString("IgnitionMode", If(IgnMode, "1", "0"))
            textWriter.WriteElementString("DayMode", If(DayMode, "1", "0"))
            For i As Integer = 0 To 28
                textWriter.WriteStartElement("Button")
                textWriter.WriteElementString("ButtonID", CStr(BtnStruct(i).BtnID))
                ' Each flag array is one digit string, position k for entry k.
                textWriter.WriteElementString("ActivatePorts", bits(BtnStruct(i).APorts))
                textWriter.WriteElementString("ActivateButtons", bits(BtnStruct(i).ABtns))
                textWriter.WriteElementString("DeActivateButtons", bits(BtnStruct(i).DBtns))
                textWriter.WriteElementString("LightBarOptions", bits(BtnStruct(i).LightbarOptions))
                textWriter.WriteElementString("Speaker1Value", CStr(BtnStruct(i).Sirenspk1Value))
                textWriter.WriteElementString("Speaker2Value", CStr(BtnStruct(i).Sirenspk2Value))
                textWriter.WriteElementString("SirenAudioValue", CStr(BtnStruct(i).SirenaudioValue))
                textWriter.WriteElementString("DualDelayValue", CStr(BtnStruct(i).DualDelayValue))
                textWriter.WriteElementString("ActionButtonType", CStr(BtnStruct(i).BtnActionType))
                textWriter.WriteElementString("TimerValue", CStr(BtnStruct(i).BtnActionTimerVal))
                textWriter.WriteElementString("WigWagOptions", CStr(BtnStruct(i).WigWagValue))
                textWriter.WriteEndElement()
            Next
            textWriter.WriteEndElement()
            textWriter.WriteEndDocument()
            textWriter.Flush()
            ' This message appears only when every write succeeded.
            MessageBox.Show("Data Saved Successfully")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save File Failed", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' Closing in Finally releases the file whether or not the write failed.
            If textWriter IsNot Nothing Then textWriter.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Asks where to save; OK writes the file there and shows its path as the title.
    ''' </summary>
    Private Sub SaveFileAs()
        ' Only .xml files are offered, and a cancelled dialog changes nothing.
        Dim sfd As New SaveFileDialog()
        sfd.Filter = "XML files (*.xml)|*.xml"
        If sfd.ShowDialog() = DialogResult.OK Then
            currFilePath = sfd.FileName
            ' currFilePath is now set, so SaveFile writes directly without coming back here.
            SaveFile()
            Text = currFilePath
        End If
    End Sub

    ''' <summary>
    ''' Asks for a file that SaveFile wrote and makes it the configuration. A file that is not such
    ''' a configuration is reported and changes nothing.
    ''' </summary>
    Private Sub openFile()
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "XML files (*.xml)|*.xml"
        If ofd.ShowDialog() <> DialogResult.OK Then Return
        ' Everything is parsed into locals first. The live configuration changes only after the
        ' whole file has been read without error.
        Dim loaded(29) As ButtonConfig
        Dim modes(4) As Boolean
        Dim read = Function(parent As System.Xml.XmlNode, name As String) As String
                       ' A missing parent covers a file whose root is not CtrlConfig:
                       ' doc("CtrlConfig") is then Nothing, and the first read reports FlashMode
                       ' as missing instead of failing later on the null root.
                       If parent Is Nothing OrElse parent(name) Is Nothing Then Throw New FormatException("The element " & name & " is missing.")
                       Return parent(name).InnerText
                   End Function
        Dim flags = Function(parent As System.Xml.XmlNode, name As String, count As Integer) As Boolean()
                        Dim digits As String = read(parent, name)
                        If digits.Length <> count Then Throw New FormatException("The element " & name & " must hold " & count & " digits.")
                        ' The digit '1' becomes True and any other character False, so "1020"
                        ' gives True, False, False, False. The length must exactly match the count
                        ' given.
                        Return digits.Select(Function(d) d = "1"c).ToArray()
                    End Function
        Try
            xmlFileStream = New FileStream(ofd.FileName, FileMode.Open, FileAccess.Read)
            Dim doc As New System.Xml.XmlDocument()
            doc.Load(xmlFileStream)
            Dim root As System.Xml.XmlElement = doc("CtrlConfig")
            Dim modeNames() As String = {"FlashMode", "StandbyMode", "NightMode", "IgnitionMode", "DayMode"}
            For m As Integer = 0 To 4
                modes(m) = read(root, modeNames(m)) = "1"
            Next
            Dim buttons As System.Xml.XmlNodeList = root.SelectNodes("Button")
            ' Exactly 29 Button elements are required, and their order in the file becomes slot
            ' order.
            If buttons.Count <> 29 Then Throw New FormatException("The file holds " & buttons.Count & " buttons instead of 29.")
            For i As Integer = 0 To 28
                Dim node As System.Xml.XmlNode = buttons(i)
                ' CSByte throws on text that is not a number or lies outside -128 to 127. That
                ' exception is caught below like any other.
                loaded(i).BtnID = CSByte(read(node, "ButtonID"))
                loaded(i).APorts = flags(node, "ActivatePorts", 20)
                loaded(i).ABtns = flags(node, "ActivateButtons", 18)
                loaded(i).DBtns = flags(node, "DeActivateButtons", 18)
                loaded(i).LightbarOptions = flags(node, "LightBarOptions", 30)
                loaded(i).Sirenspk1Value = CSByte(read(node, "Speaker1Value"))
                loaded(i).Sirenspk2Value = CSByte(read(node, "Speaker2Value"))
                loaded(i).SirenaudioValue = CSByte(read(node, "SirenAudioValue"))
                loaded(i).DualDelayValue = CSByte(read(node, "DualDelayValue"))
                loaded(i).BtnActionType = CSByte(read(node, "ActionButtonType"))
                ' The timer is read as Integer, the same wider range that SaveFile wrote it in.
                loaded(i).BtnActionTimerVal = CInt(read(node, "TimerValue"))
                loaded(i).WigWagValue = CSByte(read(node, "WigWagOptions"))
            Next
        Catch ex As Exception
            ' Any failure, whether a missing file, bad XML, a missing element or a bad number, is
            ' reported and the method returns. Finally still closes the stream.
            MessageBox.Show(ex.Message, "Open File Failed", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return
        Finally
            If xmlFileStream IsNot Nothing Then xmlFileStream.Close()
        End Try
        FlashMode = modes(0)
        StandbyMode = modes(1)
        NightMode = modes(2)
        IgnMode = modes(3)
        DayMode = modes(4)
        SaveBtnStruct = loaded
        ' After this, BtnStruct, SaveBtnStruct and the loaded array are one and the same array.
        BtnStruct = SaveBtnStruct
        currFilePath = ofd.FileName
        Text = currFilePath
        ' OpenToolStripButton_Click clicks Btn01 before calling openFile, so slot 0 is already
        ' selected. This click therefore only shows the loaded slot 0 and does not store old
        ' controls into it.
        Btn01.PerformClick()
        StatusBar.Text = "File loaded"
    End Sub
End Class
End Namespace
