Imports CyUSB
Imports System.IO
Imports System.Array
Imports System.Threading

Namespace LandeVel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Packs button x into output bytes 1 to 21 of the HID buffer, with one field or bit group per
    ''' byte. Byte 0 is never written here. Flag arrays are packed most significant bit first, so
    ''' element 0 of each group of eight lands on bit 7 (weight 128).
    ''' </summary>
    Private Sub SendBtn(ByVal x As Integer)
        FenUSBDevice.Outputs.DataBuf(1) = CByte(BtnStruct(x).BtnID)

        Dim takeOK As Integer = 0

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
            ' The timer byte is written only for action types 2 and 3. A negative value becomes 60
            ' and anything above 255 is capped at 255, so it fits in one byte.
            takeOK = BtnStruct(x).BtnActionTimerVal
            If takeOK < 0 Then
                takeOK = 60
            ElseIf takeOK > 255 Then
                takeOK = 255
            End If
            FenUSBDevice.Outputs.DataBuf(13) = CByte(takeOK)
        End If

        ' Any positive delay is sent as 1 and anything else as 0, so only on or off reaches the
        ' device, never the delay amount.
        If BtnStruct(x).DualDelayValue > 0 Then
            FenUSBDevice.Outputs.DataBuf(3) = &H1
        Else
            FenUSBDevice.Outputs.DataBuf(3) = &H0
        End If

        Dim runningSUM As Decimal = 0
        Dim DivNum As Decimal = 128

        ' For example, APorts 0 to 7 = 1,0,1,0,0,0,0,0 gives 128 + 32 = 160 in byte 4.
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

        ' Only four ports remain, so ports 16 to 19 fill bits 7 to 4 of byte 6 and the low nibble
        ' stays 0. The reader drops those same four bits.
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

        ' ABtns 16 and 17 fill only bits 7 and 6 of byte 9, and the low six bits are 0.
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

        ' Wig-wag values outside 0 to 5 are sent as 0.
        Dim WigWgOK As Integer
        WigWgOK = BtnStruct(x).WigWagValue
        If WigWgOK < 0 Or WigWgOK > 5 Then
            WigWgOK = 0
        End If
        FenUSBDevice.Outputs.DataBuf(14) = CByte(WigWgOK)

        Dim AudValue, Ver1Value, Ver2Value As Integer
        AudValue = BtnStruct(x).SirenaudioValue
        Ver1Value = BtnStruct(x).Sirenspk1Value
        Ver2Value = BtnStruct(x).Sirenspk2Value

        If AudValue <= 0 Then
            AudValue = 0
        End If
        If Ver1Value <= 0 Then
            Ver1Value = 0
        End If
        If Ver2Value <= 0 Then
            Ver2Value = 0
        End If
        ' A positive audio value wins. The two speaker bytes are then forced to 0, so audio and
        ' speaker tones are never sent together.
        If AudValue > 0 Then
            FenUSBDevice.Outputs.DataBuf(15) = CByte(AudValue)
            FenUSBDevice.Outputs.DataBuf(16) = &H0
            FenUSBDevice.Outputs.DataBuf(17) = &H0
        ElseIf AudValue = 0 Then
            FenUSBDevice.Outputs.DataBuf(15) = &H0
            If Ver1Value > 0 Then
                FenUSBDevice.Outputs.DataBuf(16) = CByte(Ver1Value)
            End If
            If Ver2Value > 0 Then
                FenUSBDevice.Outputs.DataBuf(17) = CByte(Ver2Value)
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

        ' LightbarOptions 24 to 29 fill bits 7 to 2 of byte 21, which makes 30 options in 4 bytes.
        For loopCount As Integer = 24 To 29 Step 1
            runningSUM = (DivNum * (CDec(BtnStruct(x).LightbarOptions(loopCount)))) + runningSUM
            DivNum = DivNum / 2
        Next

        FenUSBDevice.Outputs.DataBuf(21) = CByte(Math.Abs(runningSUM))
    End Sub

    ''' <summary>
    ''' Uses the same field order as ParseBtnData, but every field sits one index lower, starting
    ''' with BtnID at index 0. Only rows 0 to 28 of deviceArray are read.
    ''' </summary>
    Private Sub ParseBtnDataCOMPort()
        Btn01.PerformClick()

        For c = 0 To 28 Step 1

            Dim Byte3aryStr As String = ""
            Dim Byte4aryStr As String = ""
            Dim Byte5aryStr As String = ""
            Dim Byte6aryStr As String = ""
            Dim ArryAGNDS As String = ""
            Dim Byteint As Byte = 0

            Byteint = deviceArray(c, 0)
            SaveBtnStruct(c).BtnID = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 1)
            SaveBtnStruct(c).BtnActionType = CSByte(Byteint)

            Byteint = 0

            If (Byteint = 2 Or 3) Then
                Byteint = deviceArray(c, 12)
                SaveBtnStruct(c).BtnActionTimerVal = Byteint
            End If

            Byteint = 0
            Byteint = deviceArray(c, 2)
            SaveBtnStruct(c).DualDelayValue = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 3)

            ' PadLeft(8) keeps every byte at exactly 8 characters, most significant bit first.
            ' Without it, character positions would not line up with port numbers. For example,
            ' 160 becomes "10100000".
            Byte3aryStr = Convert.ToString((deviceArray(c, 3)), 2).PadLeft(8, "0")
            Byte4aryStr = Convert.ToString((deviceArray(c, 4)), 2).PadLeft(8, "0")
            Byte5aryStr = Convert.ToString((deviceArray(c, 5)), 2).PadLeft(8, "0")


            ArryAGNDS = Byte3aryStr & Byte4aryStr & Byte5aryStr
            ' 24 bits minus the 4 unused low bits of the last byte leaves the 20 APorts values
            ' that SendBtn packs.
            ArryAGNDS = ArryAGNDS.Remove(ArryAGNDS.Length - 4, 4)

            For k = 0 To (ArryAGNDS.Length - 1) Step 1
                ' Each character is "0" or "1", so Val stores 0 or 1.
                SaveBtnStruct(c).APorts(k) = Val(ArryAGNDS.ElementAt(k))
            Next

            Byteint = 0
            Byteint = deviceArray(c, 4)

            Byte3aryStr = Convert.ToString((deviceArray(c, 6)), 2).PadLeft(8, "0")
            Byte4aryStr = Convert.ToString((deviceArray(c, 7)), 2).PadLeft(8, "0")
            Byte5aryStr = Convert.ToString((deviceArray(c, 8)), 2).PadLeft(8, "0")


            ArryAGNDS = Byte3aryStr & Byte4aryStr & Byte5aryStr
            ' 24 bits minus 6 unused bits leaves 18 ABtns values.
            ArryAGNDS = ArryAGNDS.Remove(ArryAGNDS.Length - 6, 6)

            For k = 0 To (ArryAGNDS.Length - 1) Step 1
                SaveBtnStruct(c).ABtns(k) = Val(ArryAGNDS.ElementAt(k))
            Next

            Byteint = 0
            Byteint = deviceArray(c, 4)

            Byte3aryStr = Convert.ToString((deviceArray(c, 9)), 2).PadLeft(8, "0")
            Byte4aryStr = Convert.ToString((deviceArray(c, 10)), 2).PadLeft(8, "0")
            Byte5aryStr = Convert.ToString((deviceArray(c, 11)), 2).PadLeft(8, "0")


            ArryAGNDS = Byte3aryStr & Byte4aryStr & Byte5aryStr
            ' 24 bits minus 6 unused bits leaves 18 DBtns values.
            ArryAGNDS = ArryAGNDS.Remove(ArryAGNDS.Length - 6, 6)

            For k = 0 To (ArryAGNDS.Length - 1) Step 1
                SaveBtnStruct(c).DBtns(k) = Val(ArryAGNDS.ElementAt(k))
            Next
            Byteint = 0
            Byteint = deviceArray(c, 13)
            SaveBtnStruct(c).WigWagValue = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 14)
            SaveBtnStruct(c).SirenaudioValue = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 15)
            SaveBtnStruct(c).Sirenspk1Value = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 16)
            SaveBtnStruct(c).Sirenspk2Value = CSByte(Byteint)


            Byte3aryStr = Convert.ToString((deviceArray(c, 17)), 2).PadLeft(8, "0")
            Byte4aryStr = Convert.ToString((deviceArray(c, 18)), 2).PadLeft(8, "0")
            Byte5aryStr = Convert.ToString((deviceArray(c, 19)), 2).PadLeft(8, "0")
            Byte6aryStr = Convert.ToString((deviceArray(c, 20)), 2).PadLeft(8, "0")

            ArryAGNDS = Byte3aryStr & Byte4aryStr & Byte5aryStr & Byte6aryStr
            ' 32 bits minus the 2 unused low bits leaves 30 LightbarOptions values.
            ArryAGNDS = ArryAGNDS.Remove(ArryAGNDS.Length - 2)

            For k = 0 To (ArryAGNDS.Length - 1) Step 1
                SaveBtnStruct(c).LightbarOptions(k) = Val(ArryAGNDS.ElementAt(k))
            Next

        Next
        ' Arrays are reference types, so from here on BtnStruct and SaveBtnStruct are the same
        ' array. An edit through one name shows through the other.
        BtnStruct = SaveBtnStruct
        Text = currFilePath
        Btn01.PerformClick()

        StatusBar.Text = "Data successfully loaded"

    End Sub
    ''' <summary>
    ''' Unpacks deviceArray rows 0 to 28 into SaveBtnStruct. Row indices match the DataBuf indices
    ''' that SendBtn writes, with BtnID at 1, the timer at 13, the wig-wag at 14, the sirens at 15
    ''' to 17 and the light bar at 18 to 21.
    ''' </summary>
    Private Sub ParseBtnData()
        Btn01.PerformClick()

        For c = 0 To 28 Step 1

            Dim Byte3aryStr As String = ""
            Dim Byte4aryStr As String = ""
            Dim Byte5aryStr As String = ""
            Dim Byte6aryStr As String = ""
            Dim ArryAGNDS As String = ""
            Dim Byteint As Byte = 0

            Byteint = deviceArray(c, 1)
            SaveBtnStruct(c).BtnID = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 2)
            SaveBtnStruct(c).BtnActionType = CSByte(Byteint)

            Byteint = 0

            If (Byteint = 2 Or 3) Then
                Byteint = deviceArray(c, 13)
                SaveBtnStruct(c).BtnActionTimerVal = Byteint
            End If

            Byteint = 0
            Byteint = deviceArray(c, 3)
            SaveBtnStruct(c).DualDelayValue = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 4)

            Byte3aryStr = Convert.ToString((deviceArray(c, 4)), 2).PadLeft(8, "0")
            Byte4aryStr = Convert.ToString((deviceArray(c, 5)), 2).PadLeft(8, "0")
            Byte5aryStr = Convert.ToString((deviceArray(c, 6)), 2).PadLeft(8, "0")


            ArryAGNDS = Byte3aryStr & Byte4aryStr & Byte5aryStr
            ' The 20 APorts bits, as in the packing of bytes 4 to 6.
            ArryAGNDS = ArryAGNDS.Remove(ArryAGNDS.Length - 4, 4)

            For k = 0 To (ArryAGNDS.Length - 1) Step 1
                SaveBtnStruct(c).APorts(k) = Val(ArryAGNDS.ElementAt(k))
            Next

            Byteint = 0
            Byteint = deviceArray(c, 4)

            Byte3aryStr = Convert.ToString((deviceArray(c, 7)), 2).PadLeft(8, "0")
            Byte4aryStr = Convert.ToString((deviceArray(c, 8)), 2).PadLeft(8, "0")
            Byte5aryStr = Convert.ToString((deviceArray(c, 9)), 2).PadLeft(8, "0")


            ArryAGNDS = Byte3aryStr & Byte4aryStr & Byte5aryStr
            ' The 18 ABtns bits from bytes 7 to 9.
            ArryAGNDS = ArryAGNDS.Remove(ArryAGNDS.Length - 6, 6)

            For k = 0 To (ArryAGNDS.Length - 1) Step 1
                SaveBtnStruct(c).ABtns(k) = Val(ArryAGNDS.ElementAt(k))
            Next

            Byteint = 0
            Byteint = deviceArray(c, 4)

            Byte3aryStr = Convert.ToString((deviceArray(c, 10)), 2).PadLeft(8, "0")
            Byte4aryStr = Convert.ToString((deviceArray(c, 11)), 2).PadLeft(8, "0")
            Byte5aryStr = Convert.ToString((deviceArray(c, 12)), 2).PadLeft(8, "0")


            ArryAGNDS = Byte3aryStr & Byte4aryStr & Byte5aryStr
            ' The 18 DBtns bits from bytes 10 to 12.
            ArryAGNDS = ArryAGNDS.Remove(ArryAGNDS.Length - 6, 6)

            For k = 0 To (ArryAGNDS.Length - 1) Step 1
                SaveBtnStruct(c).DBtns(k) = Val(ArryAGNDS.ElementAt(k))
            Next
            Byteint = 0
            Byteint = deviceArray(c, 14)
            SaveBtnStruct(c).WigWagValue = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 15)
            SaveBtnStruct(c).SirenaudioValue = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 16)
            SaveBtnStruct(c).Sirenspk1Value = CSByte(Byteint)

            Byteint = 0
            Byteint = deviceArray(c, 17)
            SaveBtnStruct(c).Sirenspk2Value = CSByte(Byteint)


            Byte3aryStr = Convert.ToString((deviceArray(c, 18)), 2).PadLeft(8, "0")
            Byte4aryStr = Convert.ToString((deviceArray(c, 19)), 2).PadLeft(8, "0")
            Byte5aryStr = Convert.ToString((deviceArray(c, 20)), 2).PadLeft(8, "0")
            Byte6aryStr = Convert.ToString((deviceArray(c, 21)), 2).PadLeft(8, "0")

            ArryAGNDS = Byte3aryStr & Byte4aryStr & Byte5aryStr & Byte6aryStr
            ' The 30 light-bar bits from bytes 18 to 21.
            ArryAGNDS = ArryAGNDS.Remove(ArryAGNDS.Length - 2)

            For k = 0 To (ArryAGNDS.Length - 1) Step 1
                SaveBtnStruct(c).LightbarOptions(k) = Val(ArryAGNDS.ElementAt(k))
            Next

        Next
        ' From here on both names refer to one array, as in ParseBtnDataCOMPort.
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
    ''' Resets to an untitled file. The two struct arrays are rebuilt before the defaults below are
    ''' applied, so those defaults are not overwritten.
    ''' </summary>
    Private Sub reloadForm()
        'initialization stuff
        Me.disableControls()
        Me.ResetBtnColor()
        ClearCfg()
        InitializeBtnStruct()
        InitializeSaveBtnStruct()
        currFilePath = Nothing

        ' ProgBtnArray is cleared over 30 entries, indices 0 to 29.
        For i As Integer = 0 To 29 Step 1
            ProgBtnArray(i) = False
        Next

        Text = "LandeVel-- Untitled File"
        ' Buttons 19 to 28 start with action type 1 and every other button keeps the value set by
        ' InitializeBtnStruct.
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

    End Sub

    Private Sub ResetBtnColor()
        ' A VB Collection is indexed from 1, so 1 to 29 covers 29 buttons.
        For i As Integer = 1 To 29 Step 1
            PrgBtnsCol(i).backcolor = Color.LightSkyBlue
            PrgBtnsCol(i).forecolor = Color.Black
        Next
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
        downloadBtn.Enabled = True

    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim PrgBtnsRes As DialogResult
        Btn01.PerformClick()

        ' Choosing Yes saves the current file first, so its edits are written before openFile
        ' replaces them.
        PrgBtnsRes = MessageBox.Show("Do you want to Save the current file?", "Save Current File", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case PrgBtnsRes
            Case System.Windows.Forms.DialogResult.Yes
                SaveFile()
                openFile()
            Case Else
                openFile()
        End Select
        If connected Then
            downloadBtn.Enabled = True
        End If
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveFile()
        If connected Then
            downloadBtn.Enabled = True
        End If
    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SendPrg()
    End Sub


    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MitadorGuide.Show()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutMitador.Show()
    End Sub

    ''' <summary>
    ''' Reads binary from the right, so the last character has weight 1. For example, "101" gives 5.
    ''' A message box shows the result on every call.
    ''' </summary>
    Public Function ToDecimal(ByRef binary As String) As Integer


        Const Base As Short = 2
        Dim i As Short
        ToDecimal = 0

        Dim FinalInt As Integer = 0

        ' Each character goes through CDbl, so only digit characters can be converted.
        For i = 1 To Len(binary)
            FinalInt = FinalInt + CDbl(Mid(binary, Len(binary) - i + 1, 1)) * Base ^ (i - 1)
        Next i
        ToDecimal = FinalInt
        MessageBox.Show(FinalInt)
    End Function

    ''' <summary>
    ''' Runs the same packing as byte 4 of SendBtn for button 0, with a message box at every step.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TestInt As Integer = 0
        Dim NumIncre As Integer = 128 'number I am adding
        MessageBox.Show("integer value: " & TestInt.ToString)
        MessageBox.Show("DivNum value: " & NumIncre.ToString)
        For loopCount As Integer = 0 To 7 Step 1

            TestInt = (NumIncre * (CInt(BtnStruct(0).APorts(loopCount)))) + TestInt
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
    ''' Interval is in milliseconds.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer2.Enabled = True
        Timer2.Interval = 2
    End Sub


    Private Sub MainBtnGrpBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub StndrMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TimerValueSec.Enabled = False
        TimerValueMin.Enabled = False
    End Sub

    Private Sub MntMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TimerValueSec.Enabled = False
        TimerValueMin.Enabled = False
    End Sub

    ''' <summary>
    ''' Seconds and minutes inputs are never enabled together. Timer mode enables only seconds and
    ''' TimerModeMin only minutes.
    ''' </summary>
    Private Sub TimerMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TimerValueSec.Enabled = True
        TimerValueMin.Enabled = False
    End Sub

    Private Sub TimerModeMin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TimerValueMin.Enabled = True
        TimerValueSec.Enabled = False
    End Sub
End Class
End Namespace
