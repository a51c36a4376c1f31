Imports CyUSB
Imports System.Management
Imports System.IO
Imports System.Threading
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Namespace LandeVel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Timer1 = New System.Windows.Forms.Timer(Me.components)
        Timer2 = New System.Windows.Forms.Timer(Me.components)
        Timer3 = New System.Windows.Forms.Timer(Me.components)
        BackgroundWorker1 = New BackgroundWorker
        HelpProvider1 = New HelpProvider
        ToolStrip1 = New ToolStrip
        NewToolStripButton = New ToolStripButton
        OpenToolStripButton = New ToolStripButton
        SaveToolStripButton = New ToolStripButton
        ToolStripButton1 = New ToolStripButton
        HelpToolStripButton = New ToolStripButton
        ToolStripButton2 = New ToolStripButton
        StatusStrip1 = New StatusStrip
        StatusBar = New ToolStripStatusLabel
        ProgramStatusLabel = New ToolStripStatusLabel
        Panel2 = New Panel
        Label8 = New Label
        Btn01 = New Button
        Btn02 = New Button
        Btn03 = New Button
        Btn04 = New Button
        Btn05 = New Button
        Btn06 = New Button
        Btn07 = New Button
        Btn08 = New Button
        Btn09 = New Button
        Btn10 = New Button
        Btn11 = New Button
        Btn12 = New Button
        Btn13 = New Button
        Btn14 = New Button
        Btn15 = New Button
        Btn16 = New Button
        Btn17 = New Button
        Btn18 = New Button
        Btn19 = New Button
        Btn20 = New Button
        Btn21 = New Button
        Btn22 = New Button
        Btn23 = New Button
        Btn24 = New Button
        Btn25 = New Button
        Btn26 = New Button
        Btn27 = New Button
        Btn28 = New Button
        Btn29 = New Button
        miniLight1 = New PictureBox
        miniLight2 = New PictureBox
        miniLight3 = New PictureBox
        miniLight4 = New PictureBox
        miniLight5 = New PictureBox
        miniLight6 = New PictureBox
        miniLight7 = New PictureBox
        miniLight8 = New PictureBox
        PictureBox1 = New PictureBox
        TestLabel = New Label
        Panel1 = New Panel
        Label6 = New Label
        StndrMode = New RadioButton
        MntMode = New RadioButton
        TimerModeSec = New RadioButton
        TimerValueSec = New TextBox
        TimerModeMin = New RadioButton
        TimerValueMin = New TextBox
        Panel3 = New Panel
        Label3 = New Label
        WigWagOptions = New ComboBox
        Label4 = New Label
        sirenaudio_options = New ComboBox
        SirenLabel = New Label
        Label10 = New Label
        sirenspk1_options = New ComboBox
        Label9 = New Label
        sirenspk2_options = New ComboBox
        Panel4 = New Panel
        dualDelayChkBox = New CheckBox
        DualDelayText = New TextBox
        Label5 = New Label
        ActBtnTab = New TabControl
        TabPage1 = New TabPage
        TabPage2 = New TabPage
        TabPage3 = New TabPage
        TabPage4 = New TabPage
        PortsGrpBox = New GroupBox
        Label7 = New Label
        Port1ChkBox = New CheckBox
        Port1Text = New TextBox
        Port2ChkBox = New CheckBox
        Port2Text = New TextBox
        Port3ChkBox = New CheckBox
        Port3Text = New TextBox
        Port4ChkBox = New CheckBox
        Port4Text = New TextBox
        Port5ChkBox = New CheckBox
        Port5Text = New TextBox
        Port6ChkBox = New CheckBox
        Port6Text = New TextBox
        Port7ChkBox = New CheckBox
        Port7Text = New TextBox
        Port8ChkBox = New CheckBox
        Port8Text = New TextBox
        Port9ChkBox = New CheckBox
        Port9Text = New TextBox
        Port10ChkBox = New CheckBox
        Port10Text = New TextBox
        Port11ChkBox = New CheckBox
        Port11Text = New TextBox
        Port12ChkBox = New CheckBox
        Port12Text = New TextBox
        Port13ChkBox = New CheckBox
        Port13Text = New TextBox
        Port14ChkBox = New CheckBox
        Port14Text = New TextBox
        Port15ChkBox = New CheckBox
        Port15Text = New TextBox
        Port16ChkBox = New CheckBox
        Port16Text = New TextBox
        Port17ChkBox = New CheckBox
        Port17Text = New TextBox
        Port18ChkBox = New CheckBox
        Port18Text = New TextBox
        Port19ChkBox = New CheckBox
        Port19Text = New TextBox
        Port20ChkBox = New CheckBox
        Port20Text = New TextBox
        ClearAPorts = New Button
        ActBtnGrpBox = New GroupBox
        Label1 = New Label
        ABtn1ChkBox = New CheckBox
        ABtn1Text = New TextBox
        ABtn2ChkBox = New CheckBox
        ABtn2Text = New TextBox
        ABtn3ChkBox = New CheckBox
        ABtn3Text = New TextBox
        ABtn4ChkBox = New CheckBox
        ABtn4Text = New TextBox
        ABtn5ChkBox = New CheckBox
        ABtn5Text = New TextBox
        ABtn6ChkBox = New CheckBox
        ABtn6Text = New TextBox
        ABtn7ChkBox = New CheckBox
        ABtn7Text = New TextBox
        ABtn8ChkBox = New CheckBox
        ABtn8Text = New TextBox
        ABtn9ChkBox = New CheckBox
        ABtn9Text = New TextBox
        ABtn10ChkBox = New CheckBox
        ABtn10Text = New TextBox
        ABtn11ChkBox = New CheckBox
        ABtn11Text = New TextBox
        ABtn12ChkBox = New CheckBox
        ABtn12Text = New TextBox
        ABtn13ChkBox = New CheckBox
        ABtn13Text = New TextBox
        ABtn14ChkBox = New CheckBox
        ABtn14Text = New TextBox
        ABtn15ChkBox = New CheckBox
        ABtn15Text = New TextBox
        ABtn16ChkBox = New CheckBox
        ABtn16Text = New TextBox
        ABtn17ChkBox = New CheckBox
        ABtn17Text = New TextBox
        ABtn18ChkBox = New CheckBox
        ABtn18Text = New TextBox
        ClearDPorts = New Button
        DBtnGrpBox = New GroupBox
        Label2 = New Label
        DBtn01ChkBox = New CheckBox
        DBtn1Text = New TextBox
        DBtn02ChkBox = New CheckBox
        DBtn2Text = New TextBox
        DBtn03ChkBox = New CheckBox
        DBtn3Text = New TextBox
        DBtn04ChkBox = New CheckBox
        DBtn4Text = New TextBox
        DBtn05ChkBox = New CheckBox
        DBtn5Text = New TextBox
        DBtn06ChkBox = New CheckBox
        DBtn6Text = New TextBox
        DBtn07ChkBox = New CheckBox
        DBtn7Text = New TextBox
        DBtn08ChkBox = New CheckBox
        DBtn8Text = New TextBox
        DBtn09ChkBox = New CheckBox
        DBtn9Text = New TextBox
        DBtn10ChkBox = New CheckBox
        DBtn10Text = New TextBox
        DBtn11ChkBox = New CheckBox
        DBtn11Text = New TextBox
        DBtn12ChkBox = New CheckBox
        DBtn12Text = New TextBox
        DBtn13ChkBox = New CheckBox
        DBtn13Text = New TextBox
        DBtn14ChkBox = New CheckBox
        DBtn14Text = New TextBox
        DBtn15ChkBox = New CheckBox
        DBtn15Text = New TextBox
        DBtn16ChkBox = New CheckBox
        DBtn16Text = New TextBox
        DBtn17ChkBox = New CheckBox
        DBtn17Text = New TextBox
        DBtn18ChkBox = New CheckBox
        DBtn18Text = New TextBox
        ClearDBtns = New Button
        lightbarGrpBox = New GroupBox
        Label11 = New Label
        litebar01chkbox = New CheckBox
        TextBox1 = New TextBox
        litebar02ChkBox = New CheckBox
        TextBox2 = New TextBox
        litebar03ChkBox = New CheckBox
        TextBox3 = New TextBox
        litebar04ChkBox = New CheckBox
        TextBox4 = New TextBox
        litebar05ChkBox = New CheckBox
        TextBox5 = New TextBox
        litebar06ChkBox = New CheckBox
        TextBox6 = New TextBox
        litebar07ChkBox = New CheckBox
        TextBox8 = New TextBox
        litebar08ChkBox = New CheckBox
        TextBox9 = New TextBox
        litebar09ChkBox = New CheckBox
        TextBox10 = New TextBox
        litebar10ChkBox = New CheckBox
        TextBox11 = New TextBox
        litebar11ChkBox = New CheckBox
        TextBox12 = New TextBox
        litebar12ChkBox = New CheckBox
        TextBox13 = New TextBox
        litebar13ChkBox = New CheckBox
        TextBox14 = New TextBox
        litebar14ChkBox = New CheckBox
        TextBox15 = New TextBox
        litebar15ChkBox = New CheckBox
        TextBox16 = New TextBox
        litebar16ChkBox = New CheckBox
        TextBox17 = New TextBox
        litebar17ChkBox = New CheckBox
        TextBox19 = New TextBox
        litebar18ChkBox = New CheckBox
        TextBox20 = New TextBox
        litebar19ChkBox = New CheckBox
        TextBox21 = New TextBox
        litebar20ChkBox = New CheckBox
        TextBox22 = New TextBox
        litebar21ChkBox = New CheckBox
        TextBox23 = New TextBox
        litebar22ChkBox = New CheckBox
        TextBox24 = New TextBox
        litebar23ChkBox = New CheckBox
        TextBox26 = New TextBox
        litebar24ChkBox = New CheckBox
        TextBox27 = New TextBox
        litebar25ChkBox = New CheckBox
        TextBox28 = New TextBox
        litebar26ChkBox = New CheckBox
        TextBox29 = New TextBox
        litebar27ChkBox = New CheckBox
        TextBox30 = New TextBox
        litebar28ChkBox = New CheckBox
        TextBox31 = New TextBox
        litebar29ChkBox = New CheckBox
        TextBox32 = New TextBox
        litebar30ChkBox = New CheckBox
        TextBox33 = New TextBox
        clearlitebar = New Button
        SendPrgBtn = New Button
        StatusBtn = New Button
        downloadBtn = New Button
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ActBtnTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.PortsGrpBox.SuspendLayout()
        Me.ActBtnGrpBox.SuspendLayout()
        Me.DBtnGrpBox.SuspendLayout()
        Me.lightbarGrpBox.SuspendLayout()
        CType(Me.miniLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.miniLight2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.miniLight3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.miniLight4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.miniLight5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.miniLight6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.miniLight7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.miniLight8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripButton1, Me.HelpToolStripButton, Me.ToolStripButton2})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Text = "New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Text = "Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Text = "Save"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Send Program"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Text = "Help"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.StatusBar, Me.ProgramStatusLabel})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'StatusBar
        '
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Text = "Ready"
        '
        'ProgramStatusLabel
        '
        Me.ProgramStatusLabel.Name = "ProgramStatusLabel"
        Me.ProgramStatusLabel.Text = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Btn01)
        Me.Panel2.Controls.Add(Me.Btn02)
        Me.Panel2.Controls.Add(Me.Btn03)
        Me.Panel2.Controls.Add(Me.Btn04)
        Me.Panel2.Controls.Add(Me.Btn05)
        Me.Panel2.Controls.Add(Me.Btn06)
        Me.Panel2.Controls.Add(Me.Btn07)
        Me.Panel2.Controls.Add(Me.Btn08)
        Me.Panel2.Controls.Add(Me.Btn09)
        Me.Panel2.Controls.Add(Me.Btn10)
        Me.Panel2.Controls.Add(Me.Btn11)
        Me.Panel2.Controls.Add(Me.Btn12)
        Me.Panel2.Controls.Add(Me.Btn13)
        Me.Panel2.Controls.Add(Me.Btn14)
        Me.Panel2.Controls.Add(Me.Btn15)
        Me.Panel2.Controls.Add(Me.Btn16)
        Me.Panel2.Controls.Add(Me.Btn17)
        Me.Panel2.Controls.Add(Me.Btn18)
        Me.Panel2.Controls.Add(Me.Btn19)
        Me.Panel2.Controls.Add(Me.Btn20)
        Me.Panel2.Controls.Add(Me.Btn21)
        Me.Panel2.Controls.Add(Me.Btn22)
        Me.Panel2.Controls.Add(Me.Btn23)
        Me.Panel2.Controls.Add(Me.Btn24)
        Me.Panel2.Controls.Add(Me.Btn25)
        Me.Panel2.Controls.Add(Me.Btn26)
        Me.Panel2.Controls.Add(Me.Btn27)
        Me.Panel2.Controls.Add(Me.Btn28)
        Me.Panel2.Controls.Add(Me.Btn29)
        Me.Panel2.Controls.Add(Me.miniLight1)
        Me.Panel2.Controls.Add(Me.miniLight2)
        Me.Panel2.Controls.Add(Me.miniLight3)
        Me.Panel2.Controls.Add(Me.miniLight4)
        Me.Panel2.Controls.Add(Me.miniLight5)
        Me.Panel2.Controls.Add(Me.miniLight6)
        Me.Panel2.Controls.Add(Me.miniLight7)
        Me.Panel2.Controls.Add(Me.miniLight8)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.TestLabel)
        Me.Panel2.Location = New Point(12, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New Size(305, 272)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New Point(3, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Buttons"
        '
        'Btn01
        '
        Me.Btn01.Location = New Point(3, 22)
        Me.Btn01.Name = "Btn01"
        Me.Btn01.Size = New Size(56, 34)
        Me.Btn01.Text = "1"
        '
        'Btn02
        '
        Me.Btn02.Location = New Point(63, 22)
        Me.Btn02.Name = "Btn02"
        Me.Btn02.Size = New Size(56, 34)
        Me.Btn02.Text = "2"
        '
        'Btn03
        '
        Me.Btn03.Location = New Point(123, 22)
        Me.Btn03.Name = "Btn03"
        Me.Btn03.Size = New Size(56, 34)
        Me.Btn03.Text = "3"
        '
        'Btn04
        '
        Me.Btn04.Location = New Point(183, 22)
        Me.Btn04.Name = "Btn04"
        Me.Btn04.Size = New Size(56, 34)
        Me.Btn04.Text = "4"
        '
        'Btn05
        '
        Me.Btn05.Location = New Point(243, 22)
        Me.Btn05.Name = "Btn05"
        Me.Btn05.Size = New Size(56, 34)
        Me.Btn05.Text = "5"
        '
        'Btn06
        '
        Me.Btn06.Location = New Point(3, 60)
        Me.Btn06.Name = "Btn06"
        Me.Btn06.Size = New Size(56, 34)
        Me.Btn06.Text = "6"
        '
        'Btn07
        '
        Me.Btn07.Location = New Point(63, 60)
        Me.Btn07.Name = "Btn07"
        Me.Btn07.Size = New Size(56, 34)
        Me.Btn07.Text = "7"
        '
        'Btn08
        '
        Me.Btn08.Location = New Point(123, 60)
        Me.Btn08.Name = "Btn08"
        Me.Btn08.Size = New Size(56, 34)
        Me.Btn08.Text = "8"
        '
        'Btn09
        '
        Me.Btn09.Location = New Point(183, 60)
        Me.Btn09.Name = "Btn09"
        Me.Btn09.Size = New Size(56, 34)
        Me.Btn09.Text = "9"
        '
        'Btn10
        '
        Me.Btn10.Location = New Point(243, 60)
        Me.Btn10.Name = "Btn10"
        Me.Btn10.Size = New Size(56, 34)
        Me.Btn10.Text = "10"
        '
        'Btn11
        '
        Me.Btn11.Location = New Point(3, 98)
        Me.Btn11.Name = "Btn11"
        Me.Btn11.Size = New Size(56, 34)
        Me.Btn11.Text = "11"
        '
        'Btn12
        '
        Me.Btn12.Location = New Point(63, 98)
        Me.Btn12.Name = "Btn12"
        Me.Btn12.Size = New Size(56, 34)
        Me.Btn12.Text = "12"
        '
        'Btn13
        '
        Me.Btn13.Location = New Point(123, 98)
        Me.Btn13.Name = "Btn13"
        Me.Btn13.Size = New Size(56, 34)
        Me.Btn13.Text = "13"
        '
        'Btn14
        '
        Me.Btn14.Location = New Point(183, 98)
        Me.Btn14.Name = "Btn14"
        Me.Btn14.Size = New Size(56, 34)
        Me.Btn14.Text = "14"
        '
        'Btn15
        '
        Me.Btn15.Location = New Point(243, 98)
        Me.Btn15.Name = "Btn15"
        Me.Btn15.Size = New Size(56, 34)
        Me.Btn15.Text = "15"
        '
        'Btn16
        '
        Me.Btn16.Location = New Point(3, 136)
        Me.Btn16.Name = "Btn16"
        Me.Btn16.Size = New Size(56, 34)
        Me.Btn16.Text = "16"
        '
        'Btn17
        '
        Me.Btn17.Location = New Point(63, 136)
        Me.Btn17.Name = "Btn17"
        Me.Btn17.Size = New Size(56, 34)
        Me.Btn17.Text = "17"
        '
        'Btn18
        '
        Me.Btn18.Location = New Point(123, 136)
        Me.Btn18.Name = "Btn18"
        Me.Btn18.Size = New Size(56, 34)
        Me.Btn18.Text = "18"
        '
        'Btn19
        '
        Me.Btn19.Location = New Point(183, 136)
        Me.Btn19.Name = "Btn19"
        Me.Btn19.Size = New Size(56, 34)
        Me.Btn19.Text = "19"
        '
        'Btn20
        '
        Me.Btn20.Location = New Point(243, 136)
        Me.Btn20.Name = "Btn20"
        Me.Btn20.Size = New Size(56, 34)
        Me.Btn20.Text = "20"
        '
        'Btn21
        '
        Me.Btn21.Location = New Point(3, 174)
        Me.Btn21.Name = "Btn21"
        Me.Btn21.Size = New Size(56, 34)
        Me.Btn21.Text = "21"
        '
        'Btn22
        '
        Me.Btn22.Location = New Point(63, 174)
        Me.Btn22.Name = "Btn22"
        Me.Btn22.Size = New Size(56, 34)
        Me.Btn22.Text = "22"
        '
        'Btn23
        '
        Me.Btn23.Location = New Point(123, 174)
        Me.Btn23.Name = "Btn23"
        Me.Btn23.Size = New Size(56, 34)
        Me.Btn23.Text = "23"
        '
        'Btn24
        '
        Me.Btn24.Location = New Point(183, 174)
        Me.Btn24.Name = "Btn24"
        Me.Btn24.Size = New Size(56, 34)
        Me.Btn24.Text = "24"
        '
        'Btn25
        '
        Me.Btn25.Location = New Point(243, 174)
        Me.Btn25.Name = "Btn25"
        Me.Btn25.Size = New Size(56, 34)
        Me.Btn25.Text = "25"
        '
        'Btn26
        '
        Me.Btn26.Location = New Point(3, 212)
        Me.Btn26.Name = "Btn26"
        Me.Btn26.Size = New Size(56, 34)
        Me.Btn26.Text = "26"
        '
        'Btn27
        '
        Me.Btn27.Location = New Point(63, 212)
        Me.Btn27.Name = "Btn27"
        Me.Btn27.Size = New Size(56, 34)
        Me.Btn27.Text = "27"
        '
        'Btn28
        '
        Me.Btn28.Location = New Point(123, 212)
        Me.Btn28.Name = "Btn28"
        Me.Btn28.Size = New Size(56, 34)
        Me.Btn28.Text = "28"
        '
        'Btn29
        '
        Me.Btn29.Location = New Point(183, 212)
        Me.Btn29.Name = "Btn29"
        Me.Btn29.Size = New Size(56, 34)
        Me.Btn29.Text = "29"
        '
        'miniLight1
        '
        Me.miniLight1.Location = New Point(3, 252)
        Me.miniLight1.Name = "miniLight1"
        Me.miniLight1.Size = New Size(16, 16)
        '
        'miniLight2
        '
        Me.miniLight2.Location = New Point(25, 252)
        Me.miniLight2.Name = "miniLight2"
        Me.miniLight2.Size = New Size(16, 16)
        '
        'miniLight3
        '
        Me.miniLight3.Location = New Point(47, 252)
        Me.miniLight3.Name = "miniLight3"
        Me.miniLight3.Size = New Size(16, 16)
        '
        'miniLight4
        '
        Me.miniLight4.Location = New Point(69, 252)
        Me.miniLight4.Name = "miniLight4"
        Me.miniLight4.Size = New Size(16, 16)
        '
        'miniLight5
        '
        Me.miniLight5.Location = New Point(91, 252)
        Me.miniLight5.Name = "miniLight5"
        Me.miniLight5.Size = New Size(16, 16)
        '
        'miniLight6
        '
        Me.miniLight6.Location = New Point(113, 252)
        Me.miniLight6.Name = "miniLight6"
        Me.miniLight6.Size = New Size(16, 16)
        '
        'miniLight7
        '
        Me.miniLight7.Location = New Point(135, 252)
        Me.miniLight7.Name = "miniLight7"
        Me.miniLight7.Size = New Size(16, 16)
        '
        'miniLight8
        '
        Me.miniLight8.Location = New Point(157, 252)
        Me.miniLight8.Name = "miniLight8"
        Me.miniLight8.Size = New Size(16, 16)
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New Point(182, 252)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New Size(16, 16)
        '
        'TestLabel
        '
        Me.TestLabel.AutoSize = True
        Me.TestLabel.Location = New Point(206, 253)
        Me.TestLabel.Name = "TestLabel"
        Me.TestLabel.Text = "TestLabel"
        Me.TestLabel.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.StndrMode)
        Me.Panel1.Controls.Add(Me.MntMode)
        Me.Panel1.Controls.Add(Me.TimerModeSec)
        Me.Panel1.Controls.Add(Me.TimerValueSec)
        Me.Panel1.Controls.Add(Me.TimerModeMin)
        Me.Panel1.Controls.Add(Me.TimerValueMin)
        Me.Panel1.Location = New Point(12, 306)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Size(305, 112)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New Point(3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Action type"
        '
        'StndrMode
        '
        Me.StndrMode.AutoSize = True
        Me.StndrMode.Location = New Point(6, 22)
        Me.StndrMode.Name = "StndrMode"
        Me.StndrMode.Text = "Standard"
        '
        'MntMode
        '
        Me.MntMode.AutoSize = True
        Me.MntMode.Location = New Point(6, 44)
        Me.MntMode.Name = "MntMode"
        Me.MntMode.Text = "Momentary"
        '
        'TimerModeSec
        '
        Me.TimerModeSec.AutoSize = True
        Me.TimerModeSec.Location = New Point(6, 66)
        Me.TimerModeSec.Name = "TimerModeSec"
        Me.TimerModeSec.Text = "Timer (seconds)"
        '
        'TimerValueSec
        '
        Me.TimerValueSec.Enabled = False
        Me.TimerValueSec.Location = New Point(140, 65)
        Me.TimerValueSec.Name = "TimerValueSec"
        Me.TimerValueSec.Size = New Size(60, 20)
        '
        'TimerModeMin
        '
        Me.TimerModeMin.AutoSize = True
        Me.TimerModeMin.Location = New Point(6, 89)
        Me.TimerModeMin.Name = "TimerModeMin"
        Me.TimerModeMin.Text = "Timer (minutes)"
        '
        'TimerValueMin
        '
        Me.TimerValueMin.Enabled = False
        Me.TimerValueMin.Location = New Point(140, 88)
        Me.TimerValueMin.Name = "TimerValueMin"
        Me.TimerValueMin.Size = New Size(60, 20)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.WigWagOptions)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.sirenaudio_options)
        Me.Panel3.Controls.Add(Me.SirenLabel)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.sirenspk1_options)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.sirenspk2_options)
        Me.Panel3.Location = New Point(12, 422)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New Size(305, 130)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New Point(3, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Wig-wag"
        '
        'WigWagOptions
        '
        Me.WigWagOptions.DropDownStyle = ComboBoxStyle.DropDownList
        Me.WigWagOptions.Location = New Point(110, 3)
        Me.WigWagOptions.Name = "WigWagOptions"
        Me.WigWagOptions.Size = New Size(150, 21)
        Me.WigWagOptions.Items.AddRange(New Object() {"None", "Wig-wag 1", "Wig-wag 2", "Wig-wag 3", "Disable", "High beam"})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New Point(3, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Siren audio"
        '
        'sirenaudio_options
        '
        Me.sirenaudio_options.DropDownStyle = ComboBoxStyle.DropDownList
        Me.sirenaudio_options.Location = New Point(110, 30)
        Me.sirenaudio_options.Name = "sirenaudio_options"
        Me.sirenaudio_options.Size = New Size(150, 21)
        Me.sirenaudio_options.Items.AddRange(New Object() {"None", "Audio 1", "Audio 2", "Audio 3", "Audio 4", "Audio 5", "Audio 6", "Audio 7", "Audio 8"})
        '
        'SirenLabel
        '
        Me.SirenLabel.AutoSize = True
        Me.SirenLabel.Location = New Point(3, 57)
        Me.SirenLabel.Name = "SirenLabel"
        Me.SirenLabel.Text = "Siren speakers"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New Point(15, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Speaker 1"
        '
        'sirenspk1_options
        '
        Me.sirenspk1_options.DropDownStyle = ComboBoxStyle.DropDownList
        Me.sirenspk1_options.Location = New Point(110, 76)
        Me.sirenspk1_options.Name = "sirenspk1_options"
        Me.sirenspk1_options.Size = New Size(150, 21)
        Me.sirenspk1_options.Items.AddRange(New Object() {"None", "Tone 1", "Tone 2", "Tone 3", "Tone 4", "Tone 5", "Tone 6", "Tone 7", "Tone 8"})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New Point(15, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Speaker 2"
        '
        'sirenspk2_options
        '
        Me.sirenspk2_options.DropDownStyle = ComboBoxStyle.DropDownList
        Me.sirenspk2_options.Location = New Point(110, 103)
        Me.sirenspk2_options.Name = "sirenspk2_options"
        Me.sirenspk2_options.Size = New Size(150, 21)
        Me.sirenspk2_options.Items.AddRange(New Object() {"None", "Tone 1", "Tone 2", "Tone 3", "Tone 4", "Tone 5", "Tone 6", "Tone 7", "Tone 8"})
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.dualDelayChkBox)
        Me.Panel4.Controls.Add(Me.DualDelayText)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Location = New Point(12, 556)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New Size(305, 30)
        '
        'dualDelayChkBox
        '
        Me.dualDelayChkBox.AutoSize = True
        Me.dualDelayChkBox.Location = New Point(6, 6)
        Me.dualDelayChkBox.Name = "dualDelayChkBox"
        Me.dualDelayChkBox.Text = "Dual delay"
        '
        'DualDelayText
        '
        Me.DualDelayText.Location = New Point(110, 4)
        Me.DualDelayText.Name = "DualDelayText"
        Me.DualDelayText.Size = New Size(60, 20)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New Point(176, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "seconds"
        '
        'ActBtnTab
        '
        Me.ActBtnTab.Controls.Add(Me.TabPage1)
        Me.ActBtnTab.Controls.Add(Me.TabPage2)
        Me.ActBtnTab.Controls.Add(Me.TabPage3)
        Me.ActBtnTab.Controls.Add(Me.TabPage4)
        Me.ActBtnTab.Location = New Point(328, 30)
        Me.ActBtnTab.Name = "ActBtnTab"
        Me.ActBtnTab.Size = New Size(662, 520)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PortsGrpBox)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Ports"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ActBtnGrpBox)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Activate Buttons"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DBtnGrpBox)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Deactivate Buttons"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lightbarGrpBox)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Light Bar"
        '
        'PortsGrpBox
        '
        Me.PortsGrpBox.Controls.Add(Me.Label7)
        Me.PortsGrpBox.Controls.Add(Me.Port1ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port1Text)
        Me.PortsGrpBox.Controls.Add(Me.Port2ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port2Text)
        Me.PortsGrpBox.Controls.Add(Me.Port3ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port3Text)
        Me.PortsGrpBox.Controls.Add(Me.Port4ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port4Text)
        Me.PortsGrpBox.Controls.Add(Me.Port5ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port5Text)
        Me.PortsGrpBox.Controls.Add(Me.Port6ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port6Text)
        Me.PortsGrpBox.Controls.Add(Me.Port7ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port7Text)
        Me.PortsGrpBox.Controls.Add(Me.Port8ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port8Text)
        Me.PortsGrpBox.Controls.Add(Me.Port9ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port9Text)
        Me.PortsGrpBox.Controls.Add(Me.Port10ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port10Text)
        Me.PortsGrpBox.Controls.Add(Me.Port11ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port11Text)
        Me.PortsGrpBox.Controls.Add(Me.Port12ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port12Text)
        Me.PortsGrpBox.Controls.Add(Me.Port13ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port13Text)
        Me.PortsGrpBox.Controls.Add(Me.Port14ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port14Text)
        Me.PortsGrpBox.Controls.Add(Me.Port15ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port15Text)
        Me.PortsGrpBox.Controls.Add(Me.Port16ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port16Text)
        Me.PortsGrpBox.Controls.Add(Me.Port17ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port17Text)
        Me.PortsGrpBox.Controls.Add(Me.Port18ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port18Text)
        Me.PortsGrpBox.Controls.Add(Me.Port19ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port19Text)
        Me.PortsGrpBox.Controls.Add(Me.Port20ChkBox)
        Me.PortsGrpBox.Controls.Add(Me.Port20Text)
        Me.PortsGrpBox.Controls.Add(Me.ClearAPorts)
        Me.PortsGrpBox.Dock = DockStyle.Fill
        Me.PortsGrpBox.Name = "PortsGrpBox"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New Point(10, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Ports this button turns on"
        '
        'Port1ChkBox
        '
        Me.Port1ChkBox.AutoSize = True
        Me.Port1ChkBox.Location = New Point(10, 44)
        Me.Port1ChkBox.Name = "Port1ChkBox"
        Me.Port1ChkBox.Text = "Port 1"
        '
        'Port1Text
        '
        Me.Port1Text.Location = New Point(100, 42)
        Me.Port1Text.Name = "Port1Text"
        Me.Port1Text.Size = New Size(150, 20)
        Me.Port1Text.Text = "Port 1"
        '
        'Port2ChkBox
        '
        Me.Port2ChkBox.AutoSize = True
        Me.Port2ChkBox.Location = New Point(10, 72)
        Me.Port2ChkBox.Name = "Port2ChkBox"
        Me.Port2ChkBox.Text = "Port 2"
        '
        'Port2Text
        '
        Me.Port2Text.Location = New Point(100, 70)
        Me.Port2Text.Name = "Port2Text"
        Me.Port2Text.Size = New Size(150, 20)
        Me.Port2Text.Text = "Port 2"
        '
        'Port3ChkBox
        '
        Me.Port3ChkBox.AutoSize = True
        Me.Port3ChkBox.Location = New Point(10, 100)
        Me.Port3ChkBox.Name = "Port3ChkBox"
        Me.Port3ChkBox.Text = "Port 3"
        '
        'Port3Text
        '
        Me.Port3Text.Location = New Point(100, 98)
        Me.Port3Text.Name = "Port3Text"
        Me.Port3Text.Size = New Size(150, 20)
        Me.Port3Text.Text = "Port 3"
        '
        'Port4ChkBox
        '
        Me.Port4ChkBox.AutoSize = True
        Me.Port4ChkBox.Location = New Point(10, 128)
        Me.Port4ChkBox.Name = "Port4ChkBox"
        Me.Port4ChkBox.Text = "Port 4"
        '
        'Port4Text
        '
        Me.Port4Text.Location = New Point(100, 126)
        Me.Port4Text.Name = "Port4Text"
        Me.Port4Text.Size = New Size(150, 20)
        Me.Port4Text.Text = "Port 4"
        '
        'Port5ChkBox
        '
        Me.Port5ChkBox.AutoSize = True
        Me.Port5ChkBox.Location = New Point(10, 156)
        Me.Port5ChkBox.Name = "Port5ChkBox"
        Me.Port5ChkBox.Text = "Port 5"
        '
        'Port5Text
        '
        Me.Port5Text.Location = New Point(100, 154)
        Me.Port5Text.Name = "Port5Text"
        Me.Port5Text.Size = New Size(150, 20)
        Me.Port5Text.Text = "Port 5"
        '
        'Port6ChkBox
        '
        Me.Port6ChkBox.AutoSize = True
        Me.Port6ChkBox.Location = New Point(10, 184)
        Me.Port6ChkBox.Name = "Port6ChkBox"
        Me.Port6ChkBox.Text = "Port 6"
        '
        'Port6Text
        '
        Me.Port6Text.Location = New Point(100, 182)
        Me.Port6Text.Name = "Port6Text"
        Me.Port6Text.Size = New Size(150, 20)
        Me.Port6Text.Text = "Port 6"
        '
        'Port7ChkBox
        '
        Me.Port7ChkBox.AutoSize = True
        Me.Port7ChkBox.Location = New Point(10, 212)
        Me.Port7ChkBox.Name = "Port7ChkBox"
        Me.Port7ChkBox.Text = "Port 7"
        '
        'Port7Text
        '
        Me.Port7Text.Location = New Point(100, 210)
        Me.Port7Text.Name = "Port7Text"
        Me.Port7Text.Size = New Size(150, 20)
        Me.Port7Text.Text = "Port 7"
        '
        'Port8ChkBox
        '
        Me.Port8ChkBox.AutoSize = True
        Me.Port8ChkBox.Location = New Point(10, 240)
        Me.Port8ChkBox.Name = "Port8ChkBox"
        Me.Port8ChkBox.Text = "Port 8"
        '
        'Port8Text
        '
        Me.Port8Text.Location = New Point(100, 238)
        Me.Port8Text.Name = "Port8Text"
        Me.Port8Text.Size = New Size(150, 20)
        Me.Port8Text.Text = "Port 8"
        '
        'Port9ChkBox
        '
        Me.Port9ChkBox.AutoSize = True
        Me.Port9ChkBox.Location = New Point(10, 268)
        Me.Port9ChkBox.Name = "Port9ChkBox"
        Me.Port9ChkBox.Text = "Port 9"
        '
        'Port9Text
        '
        Me.Port9Text.Location = New Point(100, 266)
        Me.Port9Text.Name = "Port9Text"
        Me.Port9Text.Size = New Size(150, 20)
        Me.Port9Text.Text = "Port 9"
        '
        'Port10ChkBox
        '
        Me.Port10ChkBox.AutoSize = True
        Me.Port10ChkBox.Location = New Point(10, 296)
        Me.Port10ChkBox.Name = "Port10ChkBox"
        Me.Port10ChkBox.Text = "Port 10"
        '
        'Port10Text
        '
        Me.Port10Text.Location = New Point(100, 294)
        Me.Port10Text.Name = "Port10Text"
        Me.Port10Text.Size = New Size(150, 20)
        Me.Port10Text.Text = "Port 10"
        '
        'Port11ChkBox
        '
        Me.Port11ChkBox.AutoSize = True
        Me.Port11ChkBox.Location = New Point(320, 44)
        Me.Port11ChkBox.Name = "Port11ChkBox"
        Me.Port11ChkBox.Text = "Port 11"
        '
        'Port11Text
        '
        Me.Port11Text.Location = New Point(410, 42)
        Me.Port11Text.Name = "Port11Text"
        Me.Port11Text.Size = New Size(150, 20)
        Me.Port11Text.Text = "Port 11"
        '
        'Port12ChkBox
        '
        Me.Port12ChkBox.AutoSize = True
        Me.Port12ChkBox.Location = New Point(320, 72)
        Me.Port12ChkBox.Name = "Port12ChkBox"
        Me.Port12ChkBox.Text = "Port 12"
        '
        'Port12Text
        '
        Me.Port12Text.Location = New Point(410, 70)
        Me.Port12Text.Name = "Port12Text"
        Me.Port12Text.Size = New Size(150, 20)
        Me.Port12Text.Text = "Port 12"
        '
        'Port13ChkBox
        '
        Me.Port13ChkBox.AutoSize = True
        Me.Port13ChkBox.Location = New Point(320, 100)
        Me.Port13ChkBox.Name = "Port13ChkBox"
        Me.Port13ChkBox.Text = "Port 13"
        '
        'Port13Text
        '
        Me.Port13Text.Location = New Point(410, 98)
        Me.Port13Text.Name = "Port13Text"
        Me.Port13Text.Size = New Size(150, 20)
        Me.Port13Text.Text = "Port 13"
        '
        'Port14ChkBox
        '
        Me.Port14ChkBox.AutoSize = True
        Me.Port14ChkBox.Location = New Point(320, 128)
        Me.Port14ChkBox.Name = "Port14ChkBox"
        Me.Port14ChkBox.Text = "Port 14"
        '
        'Port14Text
        '
        Me.Port14Text.Location = New Point(410, 126)
        Me.Port14Text.Name = "Port14Text"
        Me.Port14Text.Size = New Size(150, 20)
        Me.Port14Text.Text = "Port 14"
        '
        'Port15ChkBox
        '
        Me.Port15ChkBox.AutoSize = True
        Me.Port15ChkBox.Location = New Point(320, 156)
        Me.Port15ChkBox.Name = "Port15ChkBox"
        Me.Port15ChkBox.Text = "Port 15"
        '
        'Port15Text
        '
        Me.Port15Text.Location = New Point(410, 154)
        Me.Port15Text.Name = "Port15Text"
        Me.Port15Text.Size = New Size(150, 20)
        Me.Port15Text.Text = "Port 15"
        '
        'Port16ChkBox
        '
        Me.Port16ChkBox.AutoSize = True
        Me.Port16ChkBox.Location = New Point(320, 184)
        Me.Port16ChkBox.Name = "Port16ChkBox"
        Me.Port16ChkBox.Text = "Port 16"
        '
        'Port16Text
        '
        Me.Port16Text.Location = New Point(410, 182)
        Me.Port16Text.Name = "Port16Text"
        Me.Port16Text.Size = New Size(150, 20)
        Me.Port16Text.Text = "Port 16"
        '
        'Port17ChkBox
        '
        Me.Port17ChkBox.AutoSize = True
        Me.Port17ChkBox.Location = New Point(320, 212)
        Me.Port17ChkBox.Name = "Port17ChkBox"
        Me.Port17ChkBox.Text = "Port 17"
        '
        'Port17Text
        '
        Me.Port17Text.Location = New Point(410, 210)
        Me.Port17Text.Name = "Port17Text"
        Me.Port17Text.Size = New Size(150, 20)
        Me.Port17Text.Text = "Port 17"
        '
        'Port18ChkBox
        '
        Me.Port18ChkBox.AutoSize = True
        Me.Port18ChkBox.Location = New Point(320, 240)
        Me.Port18ChkBox.Name = "Port18ChkBox"
        Me.Port18ChkBox.Text = "Port 18"
        '
        'Port18Text
        '
        Me.Port18Text.Location = New Point(410, 238)
        Me.Port18Text.Name = "Port18Text"
        Me.Port18Text.Size = New Size(150, 20)
        Me.Port18Text.Text = "Port 18"
        '
        'Port19ChkBox
        '
        Me.Port19ChkBox.AutoSize = True
        Me.Port19ChkBox.Location = New Point(320, 268)
        Me.Port19ChkBox.Name = "Port19ChkBox"
        Me.Port19ChkBox.Text = "Port 19"
        '
        'Port19Text
        '
        Me.Port19Text.Location = New Point(410, 266)
        Me.Port19Text.Name = "Port19Text"
        Me.Port19Text.Size = New Size(150, 20)
        Me.Port19Text.Text = "Port 19"
        '
        'Port20ChkBox
        '
        Me.Port20ChkBox.AutoSize = True
        Me.Port20ChkBox.Location = New Point(320, 296)
        Me.Port20ChkBox.Name = "Port20ChkBox"
        Me.Port20ChkBox.Text = "Port 20"
        '
        'Port20Text
        '
        Me.Port20Text.Location = New Point(410, 294)
        Me.Port20Text.Name = "Port20Text"
        Me.Port20Text.Size = New Size(150, 20)
        Me.Port20Text.Text = "Port 20"
        '
        'ClearAPorts
        '
        Me.ClearAPorts.Location = New Point(10, 336)
        Me.ClearAPorts.Name = "ClearAPorts"
        Me.ClearAPorts.Size = New Size(75, 23)
        Me.ClearAPorts.Text = "Clear"
        '
        'ActBtnGrpBox
        '
        Me.ActBtnGrpBox.Controls.Add(Me.Label1)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn1ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn1Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn2ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn2Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn3ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn3Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn4ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn4Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn5ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn5Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn6ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn6Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn7ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn7Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn8ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn8Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn9ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn9Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn10ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn10Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn11ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn11Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn12ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn12Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn13ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn13Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn14ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn14Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn15ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn15Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn16ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn16Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn17ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn17Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn18ChkBox)
        Me.ActBtnGrpBox.Controls.Add(Me.ABtn18Text)
        Me.ActBtnGrpBox.Controls.Add(Me.ClearDPorts)
        Me.ActBtnGrpBox.Dock = DockStyle.Fill
        Me.ActBtnGrpBox.Name = "ActBtnGrpBox"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Buttons this button activates"
        '
        'ABtn1ChkBox
        '
        Me.ABtn1ChkBox.AutoSize = True
        Me.ABtn1ChkBox.Location = New Point(10, 44)
        Me.ABtn1ChkBox.Name = "ABtn1ChkBox"
        Me.ABtn1ChkBox.Text = "Button 1"
        '
        'ABtn1Text
        '
        Me.ABtn1Text.Location = New Point(100, 42)
        Me.ABtn1Text.Name = "ABtn1Text"
        Me.ABtn1Text.Size = New Size(150, 20)
        Me.ABtn1Text.Text = "Button 1"
        '
        'ABtn2ChkBox
        '
        Me.ABtn2ChkBox.AutoSize = True
        Me.ABtn2ChkBox.Location = New Point(10, 72)
        Me.ABtn2ChkBox.Name = "ABtn2ChkBox"
        Me.ABtn2ChkBox.Text = "Button 2"
        '
        'ABtn2Text
        '
        Me.ABtn2Text.Location = New Point(100, 70)
        Me.ABtn2Text.Name = "ABtn2Text"
        Me.ABtn2Text.Size = New Size(150, 20)
        Me.ABtn2Text.Text = "Button 2"
        '
        'ABtn3ChkBox
        '
        Me.ABtn3ChkBox.AutoSize = True
        Me.ABtn3ChkBox.Location = New Point(10, 100)
        Me.ABtn3ChkBox.Name = "ABtn3ChkBox"
        Me.ABtn3ChkBox.Text = "Button 3"
        '
        'ABtn3Text
        '
        Me.ABtn3Text.Location = New Point(100, 98)
        Me.ABtn3Text.Name = "ABtn3Text"
        Me.ABtn3Text.Size = New Size(150, 20)
        Me.ABtn3Text.Text = "Button 3"
        '
        'ABtn4ChkBox
        '
        Me.ABtn4ChkBox.AutoSize = True
        Me.ABtn4ChkBox.Location = New Point(10, 128)
        Me.ABtn4ChkBox.Name = "ABtn4ChkBox"
        Me.ABtn4ChkBox.Text = "Button 4"
        '
        'ABtn4Text
        '
        Me.ABtn4Text.Location = New Point(100, 126)
        Me.ABtn4Text.Name = "ABtn4Text"
        Me.ABtn4Text.Size = New Size(150, 20)
        Me.ABtn4Text.Text = "Button 4"
        '
        'ABtn5ChkBox
        '
        Me.ABtn5ChkBox.AutoSize = True
        Me.ABtn5ChkBox.Location = New Point(10, 156)
        Me.ABtn5ChkBox.Name = "ABtn5ChkBox"
        Me.ABtn5ChkBox.Text = "Button 5"
        '
        'ABtn5Text
        '
        Me.ABtn5Text.Location = New Point(100, 154)
        Me.ABtn5Text.Name = "ABtn5Text"
        Me.ABtn5Text.Size = New Size(150, 20)
        Me.ABtn5Text.Text = "Button 5"
        '
        'ABtn6ChkBox
        '
        Me.ABtn6ChkBox.AutoSize = True
        Me.ABtn6ChkBox.Location = New Point(10, 184)
        Me.ABtn6ChkBox.Name = "ABtn6ChkBox"
        Me.ABtn6ChkBox.Text = "Button 6"
        '
        'ABtn6Text
        '
        Me.ABtn6Text.Location = New Point(100, 182)
        Me.ABtn6Text.Name = "ABtn6Text"
        Me.ABtn6Text.Size = New Size(150, 20)
        Me.ABtn6Text.Text = "Button 6"
        '
        'ABtn7ChkBox
        '
        Me.ABtn7ChkBox.AutoSize = True
        Me.ABtn7ChkBox.Location = New Point(10, 212)
        Me.ABtn7ChkBox.Name = "ABtn7ChkBox"
        Me.ABtn7ChkBox.Text = "Button 7"
        '
        'ABtn7Text
        '
        Me.ABtn7Text.Location = New Point(100, 210)
        Me.ABtn7Text.Name = "ABtn7Text"
        Me.ABtn7Text.Size = New Size(150, 20)
        Me.ABtn7Text.Text = "Button 7"
        '
        'ABtn8ChkBox
        '
        Me.ABtn8ChkBox.AutoSize = True
        Me.ABtn8ChkBox.Location = New Point(10, 240)
        Me.ABtn8ChkBox.Name = "ABtn8ChkBox"
        Me.ABtn8ChkBox.Text = "Button 8"
        '
        'ABtn8Text
        '
        Me.ABtn8Text.Location = New Point(100, 238)
        Me.ABtn8Text.Name = "ABtn8Text"
        Me.ABtn8Text.Size = New Size(150, 20)
        Me.ABtn8Text.Text = "Button 8"
        '
        'ABtn9ChkBox
        '
        Me.ABtn9ChkBox.AutoSize = True
        Me.ABtn9ChkBox.Location = New Point(10, 268)
        Me.ABtn9ChkBox.Name = "ABtn9ChkBox"
        Me.ABtn9ChkBox.Text = "Button 9"
        '
        'ABtn9Text
        '
        Me.ABtn9Text.Location = New Point(100, 266)
        Me.ABtn9Text.Name = "ABtn9Text"
        Me.ABtn9Text.Size = New Size(150, 20)
        Me.ABtn9Text.Text = "Button 9"
        '
        'ABtn10ChkBox
        '
        Me.ABtn10ChkBox.AutoSize = True
        Me.ABtn10ChkBox.Location = New Point(320, 44)
        Me.ABtn10ChkBox.Name = "ABtn10ChkBox"
        Me.ABtn10ChkBox.Text = "Button 10"
        '
        'ABtn10Text
        '
        Me.ABtn10Text.Location = New Point(410, 42)
        Me.ABtn10Text.Name = "ABtn10Text"
        Me.ABtn10Text.Size = New Size(150, 20)
        Me.ABtn10Text.Text = "Button 10"
        '
        'ABtn11ChkBox
        '
        Me.ABtn11ChkBox.AutoSize = True
        Me.ABtn11ChkBox.Location = New Point(320, 72)
        Me.ABtn11ChkBox.Name = "ABtn11ChkBox"
        Me.ABtn11ChkBox.Text = "Button 11"
        '
        'ABtn11Text
        '
        Me.ABtn11Text.Location = New Point(410, 70)
        Me.ABtn11Text.Name = "ABtn11Text"
        Me.ABtn11Text.Size = New Size(150, 20)
        Me.ABtn11Text.Text = "Button 11"
        '
        'ABtn12ChkBox
        '
        Me.ABtn12ChkBox.AutoSize = True
        Me.ABtn12ChkBox.Location = New Point(320, 100)
        Me.ABtn12ChkBox.Name = "ABtn12ChkBox"
        Me.ABtn12ChkBox.Text = "Button 12"
        '
        'ABtn12Text
        '
        Me.ABtn12Text.Location = New Point(410, 98)
        Me.ABtn12Text.Name = "ABtn12Text"
        Me.ABtn12Text.Size = New Size(150, 20)
        Me.ABtn12Text.Text = "Button 12"
        '
        'ABtn13ChkBox
        '
        Me.ABtn13ChkBox.AutoSize = True
        Me.ABtn13ChkBox.Location = New Point(320, 128)
        Me.ABtn13ChkBox.Name = "ABtn13ChkBox"
        Me.ABtn13ChkBox.Text = "Button 13"
        '
        'ABtn13Text
        '
        Me.ABtn13Text.Location = New Point(410, 126)
        Me.ABtn13Text.Name = "ABtn13Text"
        Me.ABtn13Text.Size = New Size(150, 20)
        Me.ABtn13Text.Text = "Button 13"
        '
        'ABtn14ChkBox
        '
        Me.ABtn14ChkBox.AutoSize = True
        Me.ABtn14ChkBox.Location = New Point(320, 156)
        Me.ABtn14ChkBox.Name = "ABtn14ChkBox"
        Me.ABtn14ChkBox.Text = "Button 14"
        '
        'ABtn14Text
        '
        Me.ABtn14Text.Location = New Point(410, 154)
        Me.ABtn14Text.Name = "ABtn14Text"
        Me.ABtn14Text.Size = New Size(150, 20)
        Me.ABtn14Text.Text = "Button 14"
        '
        'ABtn15ChkBox
        '
        Me.ABtn15ChkBox.AutoSize = True
        Me.ABtn15ChkBox.Location = New Point(320, 184)
        Me.ABtn15ChkBox.Name = "ABtn15ChkBox"
        Me.ABtn15ChkBox.Text = "Button 15"
        '
        'ABtn15Text
        '
        Me.ABtn15Text.Location = New Point(410, 182)
        Me.ABtn15Text.Name = "ABtn15Text"
        Me.ABtn15Text.Size = New Size(150, 20)
        Me.ABtn15Text.Text = "Button 15"
        '
        'ABtn16ChkBox
        '
        Me.ABtn16ChkBox.AutoSize = True
        Me.ABtn16ChkBox.Location = New Point(320, 212)
        Me.ABtn16ChkBox.Name = "ABtn16ChkBox"
        Me.ABtn16ChkBox.Text = "Button 16"
        '
        'ABtn16Text
        '
        Me.ABtn16Text.Location = New Point(410, 210)
        Me.ABtn16Text.Name = "ABtn16Text"
        Me.ABtn16Text.Size = New Size(150, 20)
        Me.ABtn16Text.Text = "Button 16"
        '
        'ABtn17ChkBox
        '
        Me.ABtn17ChkBox.AutoSize = True
        Me.ABtn17ChkBox.Location = New Point(320, 240)
        Me.ABtn17ChkBox.Name = "ABtn17ChkBox"
        Me.ABtn17ChkBox.Text = "Button 17"
        '
        'ABtn17Text
        '
        Me.ABtn17Text.Location = New Point(410, 238)
        Me.ABtn17Text.Name = "ABtn17Text"
        Me.ABtn17Text.Size = New Size(150, 20)
        Me.ABtn17Text.Text = "Button 17"
        '
        'ABtn18ChkBox
        '
        Me.ABtn18ChkBox.AutoSize = True
        Me.ABtn18ChkBox.Location = New Point(320, 268)
        Me.ABtn18ChkBox.Name = "ABtn18ChkBox"
        Me.ABtn18ChkBox.Text = "Button 18"
        '
        'ABtn18Text
        '
        Me.ABtn18Text.Location = New Point(410, 266)
        Me.ABtn18Text.Name = "ABtn18Text"
        Me.ABtn18Text.Size = New Size(150, 20)
        Me.ABtn18Text.Text = "Button 18"
        '
        'ClearDPorts
        '
        Me.ClearDPorts.Location = New Point(10, 308)
        Me.ClearDPorts.Name = "ClearDPorts"
        Me.ClearDPorts.Size = New Size(75, 23)
        Me.ClearDPorts.Text = "Clear"
        '
        'DBtnGrpBox
        '
        Me.DBtnGrpBox.Controls.Add(Me.Label2)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn01ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn1Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn02ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn2Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn03ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn3Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn04ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn4Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn05ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn5Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn06ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn6Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn07ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn7Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn08ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn8Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn09ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn9Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn10ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn10Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn11ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn11Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn12ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn12Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn13ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn13Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn14ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn14Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn15ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn15Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn16ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn16Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn17ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn17Text)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn18ChkBox)
        Me.DBtnGrpBox.Controls.Add(Me.DBtn18Text)
        Me.DBtnGrpBox.Controls.Add(Me.ClearDBtns)
        Me.DBtnGrpBox.Dock = DockStyle.Fill
        Me.DBtnGrpBox.Name = "DBtnGrpBox"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New Point(10, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Buttons this button deactivates"
        '
        'DBtn01ChkBox
        '
        Me.DBtn01ChkBox.AutoSize = True
        Me.DBtn01ChkBox.Location = New Point(10, 44)
        Me.DBtn01ChkBox.Name = "DBtn01ChkBox"
        Me.DBtn01ChkBox.Text = "Button 1"
        '
        'DBtn1Text
        '
        Me.DBtn1Text.Location = New Point(100, 42)
        Me.DBtn1Text.Name = "DBtn1Text"
        Me.DBtn1Text.Size = New Size(150, 20)
        Me.DBtn1Text.Text = "Button 1"
        '
        'DBtn02ChkBox
        '
        Me.DBtn02ChkBox.AutoSize = True
        Me.DBtn02ChkBox.Location = New Point(10, 72)
        Me.DBtn02ChkBox.Name = "DBtn02ChkBox"
        Me.DBtn02ChkBox.Text = "Button 2"
        '
        'DBtn2Text
        '
        Me.DBtn2Text.Location = New Point(100, 70)
        Me.DBtn2Text.Name = "DBtn2Text"
        Me.DBtn2Text.Size = New Size(150, 20)
        Me.DBtn2Text.Text = "Button 2"
        '
        'DBtn03ChkBox
        '
        Me.DBtn03ChkBox.AutoSize = True
        Me.DBtn03ChkBox.Location = New Point(10, 100)
        Me.DBtn03ChkBox.Name = "DBtn03ChkBox"
        Me.DBtn03ChkBox.Text = "Button 3"
        '
        'DBtn3Text
        '
        Me.DBtn3Text.Location = New Point(100, 98)
        Me.DBtn3Text.Name = "DBtn3Text"
        Me.DBtn3Text.Size = New Size(150, 20)
        Me.DBtn3Text.Text = "Button 3"
        '
        'DBtn04ChkBox
        '
        Me.DBtn04ChkBox.AutoSize = True
        Me.DBtn04ChkBox.Location = New Point(10, 128)
        Me.DBtn04ChkBox.Name = "DBtn04ChkBox"
        Me.DBtn04ChkBox.Text = "Button 4"
        '
        'DBtn4Text
        '
        Me.DBtn4Text.Location = New Point(100, 126)
        Me.DBtn4Text.Name = "DBtn4Text"
        Me.DBtn4Text.Size = New Size(150, 20)
        Me.DBtn4Text.Text = "Button 4"
        '
        'DBtn05ChkBox
        '
        Me.DBtn05ChkBox.AutoSize = True
        Me.DBtn05ChkBox.Location = New Point(10, 156)
        Me.DBtn05ChkBox.Name = "DBtn05ChkBox"
        Me.DBtn05ChkBox.Text = "Button 5"
        '
        'DBtn5Text
        '
        Me.DBtn5Text.Location = New Point(100, 154)
        Me.DBtn5Text.Name = "DBtn5Text"
        Me.DBtn5Text.Size = New Size(150, 20)
        Me.DBtn5Text.Text = "Button 5"
        '
        'DBtn06ChkBox
        '
        Me.DBtn06ChkBox.AutoSize = True
        Me.DBtn06ChkBox.Location = New Point(10, 184)
        Me.DBtn06ChkBox.Name = "DBtn06ChkBox"
        Me.DBtn06ChkBox.Text = "Button 6"
        '
        'DBtn6Text
        '
        Me.DBtn6Text.Location = New Point(100, 182)
        Me.DBtn6Text.Name = "DBtn6Text"
        Me.DBtn6Text.Size = New Size(150, 20)
        Me.DBtn6Text.Text = "Button 6"
        '
        'DBtn07ChkBox
        '
        Me.DBtn07ChkBox.AutoSize = True
        Me.DBtn07ChkBox.Location = New Point(10, 212)
        Me.DBtn07ChkBox.Name = "DBtn07ChkBox"
        Me.DBtn07ChkBox.Text = "Button 7"
        '
        'DBtn7Text
        '
        Me.DBtn7Text.Location = New Point(100, 210)
        Me.DBtn7Text.Name = "DBtn7Text"
        Me.DBtn7Text.Size = New Size(150, 20)
        Me.DBtn7Text.Text = "Button 7"
        '
        'DBtn08ChkBox
        '
        Me.DBtn08ChkBox.AutoSize = True
        Me.DBtn08ChkBox.Location = New Point(10, 240)
        Me.DBtn08ChkBox.Name = "DBtn08ChkBox"
        Me.DBtn08ChkBox.Text = "Button 8"
        '
        'DBtn8Text
        '
        Me.DBtn8Text.Location = New Point(100, 238)
        Me.DBtn8Text.Name = "DBtn8Text"
        Me.DBtn8Text.Size = New Size(150, 20)
        Me.DBtn8Text.Text = "Button 8"
        '
        'DBtn09ChkBox
        '
        Me.DBtn09ChkBox.AutoSize = True
        Me.DBtn09ChkBox.Location = New Point(10, 268)
        Me.DBtn09ChkBox.Name = "DBtn09ChkBox"
        Me.DBtn09ChkBox.Text = "Button 9"
        '
        'DBtn9Text
        '
        Me.DBtn9Text.Location = New Point(100, 266)
        Me.DBtn9Text.Name = "DBtn9Text"
        Me.DBtn9Text.Size = New Size(150, 20)
        Me.DBtn9Text.Text = "Button 9"
        '
        'DBtn10ChkBox
        '
        Me.DBtn10ChkBox.AutoSize = True
        Me.DBtn10ChkBox.Location = New Point(320, 44)
        Me.DBtn10ChkBox.Name = "DBtn10ChkBox"
        Me.DBtn10ChkBox.Text = "Button 10"
        '
        'DBtn10Text
        '
        Me.DBtn10Text.Location = New Point(410, 42)
        Me.DBtn10Text.Name = "DBtn10Text"
        Me.DBtn10Text.Size = New Size(150, 20)
        Me.DBtn10Text.Text = "Button 10"
        '
        'DBtn11ChkBox
        '
        Me.DBtn11ChkBox.AutoSize = True
        Me.DBtn11ChkBox.Location = New Point(320, 72)
        Me.DBtn11ChkBox.Name = "DBtn11ChkBox"
        Me.DBtn11ChkBox.Text = "Button 11"
        '
        'DBtn11Text
        '
        Me.DBtn11Text.Location = New Point(410, 70)
        Me.DBtn11Text.Name = "DBtn11Text"
        Me.DBtn11Text.Size = New Size(150, 20)
        Me.DBtn11Text.Text = "Button 11"
        '
        'DBtn12ChkBox
        '
        Me.DBtn12ChkBox.AutoSize = True
        Me.DBtn12ChkBox.Location = New Point(320, 100)
        Me.DBtn12ChkBox.Name = "DBtn12ChkBox"
        Me.DBtn12ChkBox.Text = "Button 12"
        '
        'DBtn12Text
        '
        Me.DBtn12Text.Location = New Point(410, 98)
        Me.DBtn12Text.Name = "DBtn12Text"
        Me.DBtn12Text.Size = New Size(150, 20)
        Me.DBtn12Text.Text = "Button 12"
        '
        'DBtn13ChkBox
        '
        Me.DBtn13ChkBox.AutoSize = True
        Me.DBtn13ChkBox.Location = New Point(320, 128)
        Me.DBtn13ChkBox.Name = "DBtn13ChkBox"
        Me.DBtn13ChkBox.Text = "Button 13"
        '
        'DBtn13Text
        '
        Me.DBtn13Text.Location = New Point(410, 126)
        Me.DBtn13Text.Name = "DBtn13Text"
        Me.DBtn13Text.Size = New Size(150, 20)
        Me.DBtn13Text.Text = "Button 13"
        '
        'DBtn14ChkBox
        '
        Me.DBtn14ChkBox.AutoSize = True
        Me.DBtn14ChkBox.Location = New Point(320, 156)
        Me.DBtn14ChkBox.Name = "DBtn14ChkBox"
        Me.DBtn14ChkBox.Text = "Button 14"
        '
        'DBtn14Text
        '
        Me.DBtn14Text.Location = New Point(410, 154)
        Me.DBtn14Text.Name = "DBtn14Text"
        Me.DBtn14Text.Size = New Size(150, 20)
        Me.DBtn14Text.Text = "Button 14"
        '
        'DBtn15ChkBox
        '
        Me.DBtn15ChkBox.AutoSize = True
        Me.DBtn15ChkBox.Location = New Point(320, 184)
        Me.DBtn15ChkBox.Name = "DBtn15ChkBox"
        Me.DBtn15ChkBox.Text = "Button 15"
        '
        'DBtn15Text
        '
        Me.DBtn15Text.Location = New Point(410, 182)
        Me.DBtn15Text.Name = "DBtn15Text"
        Me.DBtn15Text.Size = New Size(150, 20)
        Me.DBtn15Text.Text = "Button 15"
        '
        'DBtn16ChkBox
        '
        Me.DBtn16ChkBox.AutoSize = True
        Me.DBtn16ChkBox.Location = New Point(320, 212)
        Me.DBtn16ChkBox.Name = "DBtn16ChkBox"
        Me.DBtn16ChkBox.Text = "Button 16"
        '
        'DBtn16Text
        '
        Me.DBtn16Text.Location = New Point(410, 210)
        Me.DBtn16Text.Name = "DBtn16Text"
        Me.DBtn16Text.Size = New Size(150, 20)
        Me.DBtn16Text.Text = "Button 16"
        '
        'DBtn17ChkBox
        '
        Me.DBtn17ChkBox.AutoSize = True
        Me.DBtn17ChkBox.Location = New Point(320, 240)
        Me.DBtn17ChkBox.Name = "DBtn17ChkBox"
        Me.DBtn17ChkBox.Text = "Button 17"
        '
        'DBtn17Text
        '
        Me.DBtn17Text.Location = New Point(410, 238)
        Me.DBtn17Text.Name = "DBtn17Text"
        Me.DBtn17Text.Size = New Size(150, 20)
        Me.DBtn17Text.Text = "Button 17"
        '
        'DBtn18ChkBox
        '
        Me.DBtn18ChkBox.AutoSize = True
        Me.DBtn18ChkBox.Location = New Point(320, 268)
        Me.DBtn18ChkBox.Name = "DBtn18ChkBox"
        Me.DBtn18ChkBox.Text = "Button 18"
        '
        'DBtn18Text
        '
        Me.DBtn18Text.Location = New Point(410, 266)
        Me.DBtn18Text.Name = "DBtn18Text"
        Me.DBtn18Text.Size = New Size(150, 20)
        Me.DBtn18Text.Text = "Button 18"
        '
        'ClearDBtns
        '
        Me.ClearDBtns.Location = New Point(10, 308)
        Me.ClearDBtns.Name = "ClearDBtns"
        Me.ClearDBtns.Size = New Size(75, 23)
        Me.ClearDBtns.Text = "Clear"
        '
        'lightbarGrpBox
        '
        Me.lightbarGrpBox.Controls.Add(Me.Label11)
        Me.lightbarGrpBox.Controls.Add(Me.litebar01chkbox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox1)
        Me.lightbarGrpBox.Controls.Add(Me.litebar02ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox2)
        Me.lightbarGrpBox.Controls.Add(Me.litebar03ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox3)
        Me.lightbarGrpBox.Controls.Add(Me.litebar04ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox4)
        Me.lightbarGrpBox.Controls.Add(Me.litebar05ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox5)
        Me.lightbarGrpBox.Controls.Add(Me.litebar06ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox6)
        Me.lightbarGrpBox.Controls.Add(Me.litebar07ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox8)
        Me.lightbarGrpBox.Controls.Add(Me.litebar08ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox9)
        Me.lightbarGrpBox.Controls.Add(Me.litebar09ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox10)
        Me.lightbarGrpBox.Controls.Add(Me.litebar10ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox11)
        Me.lightbarGrpBox.Controls.Add(Me.litebar11ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox12)
        Me.lightbarGrpBox.Controls.Add(Me.litebar12ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox13)
        Me.lightbarGrpBox.Controls.Add(Me.litebar13ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox14)
        Me.lightbarGrpBox.Controls.Add(Me.litebar14ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox15)
        Me.lightbarGrpBox.Controls.Add(Me.litebar15ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox16)
        Me.lightbarGrpBox.Controls.Add(Me.litebar16ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox17)
        Me.lightbarGrpBox.Controls.Add(Me.litebar17ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox19)
        Me.lightbarGrpBox.Controls.Add(Me.litebar18ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox20)
        Me.lightbarGrpBox.Controls.Add(Me.litebar19ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox21)
        Me.lightbarGrpBox.Controls.Add(Me.litebar20ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox22)
        Me.lightbarGrpBox.Controls.Add(Me.litebar21ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox23)
        Me.lightbarGrpBox.Controls.Add(Me.litebar22ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox24)
        Me.lightbarGrpBox.Controls.Add(Me.litebar23ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox26)
        Me.lightbarGrpBox.Controls.Add(Me.litebar24ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox27)
        Me.lightbarGrpBox.Controls.Add(Me.litebar25ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox28)
        Me.lightbarGrpBox.Controls.Add(Me.litebar26ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox29)
        Me.lightbarGrpBox.Controls.Add(Me.litebar27ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox30)
        Me.lightbarGrpBox.Controls.Add(Me.litebar28ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox31)
        Me.lightbarGrpBox.Controls.Add(Me.litebar29ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox32)
        Me.lightbarGrpBox.Controls.Add(Me.litebar30ChkBox)
        Me.lightbarGrpBox.Controls.Add(Me.TextBox33)
        Me.lightbarGrpBox.Controls.Add(Me.clearlitebar)
        Me.lightbarGrpBox.Dock = DockStyle.Fill
        Me.lightbarGrpBox.Name = "lightbarGrpBox"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New Point(10, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Light bar options"
        '
        'litebar01chkbox
        '
        Me.litebar01chkbox.AutoSize = True
        Me.litebar01chkbox.Location = New Point(10, 44)
        Me.litebar01chkbox.Name = "litebar01chkbox"
        Me.litebar01chkbox.Text = "Option 1"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New Point(98, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New Size(112, 20)
        Me.TextBox1.Text = "Option 1"
        '
        'litebar02ChkBox
        '
        Me.litebar02ChkBox.AutoSize = True
        Me.litebar02ChkBox.Location = New Point(10, 72)
        Me.litebar02ChkBox.Name = "litebar02ChkBox"
        Me.litebar02ChkBox.Text = "Option 2"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New Point(98, 70)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New Size(112, 20)
        Me.TextBox2.Text = "Option 2"
        '
        'litebar03ChkBox
        '
        Me.litebar03ChkBox.AutoSize = True
        Me.litebar03ChkBox.Location = New Point(10, 100)
        Me.litebar03ChkBox.Name = "litebar03ChkBox"
        Me.litebar03ChkBox.Text = "Option 3"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New Point(98, 98)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New Size(112, 20)
        Me.TextBox3.Text = "Option 3"
        '
        'litebar04ChkBox
        '
        Me.litebar04ChkBox.AutoSize = True
        Me.litebar04ChkBox.Location = New Point(10, 128)
        Me.litebar04ChkBox.Name = "litebar04ChkBox"
        Me.litebar04ChkBox.Text = "Option 4"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New Point(98, 126)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New Size(112, 20)
        Me.TextBox4.Text = "Option 4"
        '
        'litebar05ChkBox
        '
        Me.litebar05ChkBox.AutoSize = True
        Me.litebar05ChkBox.Location = New Point(10, 156)
        Me.litebar05ChkBox.Name = "litebar05ChkBox"
        Me.litebar05ChkBox.Text = "Option 5"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New Point(98, 154)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New Size(112, 20)
        Me.TextBox5.Text = "Option 5"
        '
        'litebar06ChkBox
        '
        Me.litebar06ChkBox.AutoSize = True
        Me.litebar06ChkBox.Location = New Point(10, 184)
        Me.litebar06ChkBox.Name = "litebar06ChkBox"
        Me.litebar06ChkBox.Text = "Option 6"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New Point(98, 182)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New Size(112, 20)
        Me.TextBox6.Text = "Option 6"
        '
        'litebar07ChkBox
        '
        Me.litebar07ChkBox.AutoSize = True
        Me.litebar07ChkBox.Location = New Point(10, 212)
        Me.litebar07ChkBox.Name = "litebar07ChkBox"
        Me.litebar07ChkBox.Text = "Option 7"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New Point(98, 210)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New Size(112, 20)
        Me.TextBox8.Text = "Option 7"
        '
        'litebar08ChkBox
        '
        Me.litebar08ChkBox.AutoSize = True
        Me.litebar08ChkBox.Location = New Point(10, 240)
        Me.litebar08ChkBox.Name = "litebar08ChkBox"
        Me.litebar08ChkBox.Text = "Option 8"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New Point(98, 238)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New Size(112, 20)
        Me.TextBox9.Text = "Option 8"
        '
        'litebar09ChkBox
        '
        Me.litebar09ChkBox.AutoSize = True
        Me.litebar09ChkBox.Location = New Point(10, 268)
        Me.litebar09ChkBox.Name = "litebar09ChkBox"
        Me.litebar09ChkBox.Text = "Option 9"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New Point(98, 266)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New Size(112, 20)
        Me.TextBox10.Text = "Option 9"
        '
        'litebar10ChkBox
        '
        Me.litebar10ChkBox.AutoSize = True
        Me.litebar10ChkBox.Location = New Point(10, 296)
        Me.litebar10ChkBox.Name = "litebar10ChkBox"
        Me.litebar10ChkBox.Text = "Option 10"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New Point(98, 294)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New Size(112, 20)
        Me.TextBox11.Text = "Option 10"
        '
        'litebar11ChkBox
        '
        Me.litebar11ChkBox.AutoSize = True
        Me.litebar11ChkBox.Location = New Point(222, 44)
        Me.litebar11ChkBox.Name = "litebar11ChkBox"
        Me.litebar11ChkBox.Text = "Option 11"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New Point(310, 42)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New Size(112, 20)
        Me.TextBox12.Text = "Option 11"
        '
        'litebar12ChkBox
        '
        Me.litebar12ChkBox.AutoSize = True
        Me.litebar12ChkBox.Location = New Point(222, 72)
        Me.litebar12ChkBox.Name = "litebar12ChkBox"
        Me.litebar12ChkBox.Text = "Option 12"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New Point(310, 70)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New Size(112, 20)
        Me.TextBox13.Text = "Option 12"
        '
        'litebar13ChkBox
        '
        Me.litebar13ChkBox.AutoSize = True
        Me.litebar13ChkBox.Location = New Point(222, 100)
        Me.litebar13ChkBox.Name = "litebar13ChkBox"
        Me.litebar13ChkBox.Text = "Option 13"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New Point(310, 98)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New Size(112, 20)
        Me.TextBox14.Text = "Option 13"
        '
        'litebar14ChkBox
        '
        Me.litebar14ChkBox.AutoSize = True
        Me.litebar14ChkBox.Location = New Point(222, 128)
        Me.litebar14ChkBox.Name = "litebar14ChkBox"
        Me.litebar14ChkBox.Text = "Option 14"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New Point(310, 126)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New Size(112, 20)
        Me.TextBox15.Text = "Option 14"
        '
        'litebar15ChkBox
        '
        Me.litebar15ChkBox.AutoSize = True
        Me.litebar15ChkBox.Location = New Point(222, 156)
        Me.litebar15ChkBox.Name = "litebar15ChkBox"
        Me.litebar15ChkBox.Text = "Option 15"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New Point(310, 154)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New Size(112, 20)
        Me.TextBox16.Text = "Option 15"
        '
        'litebar16ChkBox
        '
        Me.litebar16ChkBox.AutoSize = True
        Me.litebar16ChkBox.Location = New Point(222, 184)
        Me.litebar16ChkBox.Name = "litebar16ChkBox"
        Me.litebar16ChkBox.Text = "Option 16"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New Point(310, 182)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New Size(112, 20)
        Me.TextBox17.Text = "Option 16"
        '
        'litebar17ChkBox
        '
        Me.litebar17ChkBox.AutoSize = True
        Me.litebar17ChkBox.Location = New Point(222, 212)
        Me.litebar17ChkBox.Name = "litebar17ChkBox"
        Me.litebar17ChkBox.Text = "Option 17"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New Point(310, 210)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New Size(112, 20)
        Me.TextBox19.Text = "Option 17"
        '
        'litebar18ChkBox
        '
        Me.litebar18ChkBox.AutoSize = True
        Me.litebar18ChkBox.Location = New Point(222, 240)
        Me.litebar18ChkBox.Name = "litebar18ChkBox"
        Me.litebar18ChkBox.Text = "Option 18"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New Point(310, 238)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New Size(112, 20)
        Me.TextBox20.Text = "Option 18"
        '
        'litebar19ChkBox
        '
        Me.litebar19ChkBox.AutoSize = True
        Me.litebar19ChkBox.Location = New Point(222, 268)
        Me.litebar19ChkBox.Name = "litebar19ChkBox"
        Me.litebar19ChkBox.Text = "Option 19"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New Point(310, 266)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New Size(112, 20)
        Me.TextBox21.Text = "Option 19"
        '
        'litebar20ChkBox
        '
        Me.litebar20ChkBox.AutoSize = True
        Me.litebar20ChkBox.Location = New Point(222, 296)
        Me.litebar20ChkBox.Name = "litebar20ChkBox"
        Me.litebar20ChkBox.Text = "Option 20"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New Point(310, 294)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New Size(112, 20)
        Me.TextBox22.Text = "Option 20"
        '
        'litebar21ChkBox
        '
        Me.litebar21ChkBox.AutoSize = True
        Me.litebar21ChkBox.Location = New Point(434, 44)
        Me.litebar21ChkBox.Name = "litebar21ChkBox"
        Me.litebar21ChkBox.Text = "Option 21"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New Point(522, 42)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New Size(112, 20)
        Me.TextBox23.Text = "Option 21"
        '
        'litebar22ChkBox
        '
        Me.litebar22ChkBox.AutoSize = True
        Me.litebar22ChkBox.Location = New Point(434, 72)
        Me.litebar22ChkBox.Name = "litebar22ChkBox"
        Me.litebar22ChkBox.Text = "Option 22"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New Point(522, 70)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New Size(112, 20)
        Me.TextBox24.Text = "Option 22"
        '
        'litebar23ChkBox
        '
        Me.litebar23ChkBox.AutoSize = True
        Me.litebar23ChkBox.Location = New Point(434, 100)
        Me.litebar23ChkBox.Name = "litebar23ChkBox"
        Me.litebar23ChkBox.Text = "Option 23"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New Point(522, 98)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New Size(112, 20)
        Me.TextBox26.Text = "Option 23"
        '
        'litebar24ChkBox
        '
        Me.litebar24ChkBox.AutoSize = True
        Me.litebar24ChkBox.Location = New Point(434, 128)
        Me.litebar24ChkBox.Name = "litebar24ChkBox"
        Me.litebar24ChkBox.Text = "Option 24"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New Point(522, 126)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New Size(112, 20)
        Me.TextBox27.Text = "Option 24"
        '
        'litebar25ChkBox
        '
        Me.litebar25ChkBox.AutoSize = True
        Me.litebar25ChkBox.Location = New Point(434, 156)
        Me.litebar25ChkBox.Name = "litebar25ChkBox"
        Me.litebar25ChkBox.Text = "Option 25"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New Point(522, 154)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New Size(112, 20)
        Me.TextBox28.Text = "Option 25"
        '
        'litebar26ChkBox
        '
        Me.litebar26ChkBox.AutoSize = True
        Me.litebar26ChkBox.Location = New Point(434, 184)
        Me.litebar26ChkBox.Name = "litebar26ChkBox"
        Me.litebar26ChkBox.Text = "Option 26"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New Point(522, 182)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New Size(112, 20)
        Me.TextBox29.Text = "Option 26"
        '
        'litebar27ChkBox
        '
        Me.litebar27ChkBox.AutoSize = True
        Me.litebar27ChkBox.Location = New Point(434, 212)
        Me.litebar27ChkBox.Name = "litebar27ChkBox"
        Me.litebar27ChkBox.Text = "Option 27"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New Point(522, 210)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New Size(112, 20)
        Me.TextBox30.Text = "Option 27"
        '
        'litebar28ChkBox
        '
        Me.litebar28ChkBox.AutoSize = True
        Me.litebar28ChkBox.Location = New Point(434, 240)
        Me.litebar28ChkBox.Name = "litebar28ChkBox"
        Me.litebar28ChkBox.Text = "Option 28"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New Point(522, 238)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New Size(112, 20)
        Me.TextBox31.Text = "Option 28"
        '
        'litebar29ChkBox
        '
        Me.litebar29ChkBox.AutoSize = True
        Me.litebar29ChkBox.Location = New Point(434, 268)
        Me.litebar29ChkBox.Name = "litebar29ChkBox"
        Me.litebar29ChkBox.Text = "Option 29"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New Point(522, 266)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New Size(112, 20)
        Me.TextBox32.Text = "Option 29"
        '
        'litebar30ChkBox
        '
        Me.litebar30ChkBox.AutoSize = True
        Me.litebar30ChkBox.Location = New Point(434, 296)
        Me.litebar30ChkBox.Name = "litebar30ChkBox"
        Me.litebar30ChkBox.Text = "Option 30"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New Point(522, 294)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New Size(112, 20)
        Me.TextBox33.Text = "Option 30"
        '
        'clearlitebar
        '
        Me.clearlitebar.Location = New Point(10, 336)
        Me.clearlitebar.Name = "clearlitebar"
        Me.clearlitebar.Size = New Size(75, 23)
        Me.clearlitebar.Text = "Clear"
        '
        'SendPrgBtn
        '
        Me.SendPrgBtn.Location = New Point(328, 556)
        Me.SendPrgBtn.Name = "SendPrgBtn"
        Me.SendPrgBtn.Size = New Size(120, 30)
        Me.SendPrgBtn.Text = "Send Program"
        '
        'StatusBtn
        '
        Me.StatusBtn.Location = New Point(456, 556)
        Me.StatusBtn.Name = "StatusBtn"
        Me.StatusBtn.Size = New Size(120, 30)
        Me.StatusBtn.Text = "Device Status"
        '
        'downloadBtn
        '
        Me.downloadBtn.Enabled = False
        Me.downloadBtn.Location = New Point(584, 556)
        Me.downloadBtn.Name = "downloadBtn"
        Me.downloadBtn.Size = New Size(120, 30)
        Me.downloadBtn.Text = "Read From Device"
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'Timer3
        '
        '
        'BackgroundWorker1
        '
        '
        'HelpProvider1
        '
        '
        'Form1
        '
        Me.ClientSize = New Size(1000, 620)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ActBtnTab)
        Me.Controls.Add(Me.SendPrgBtn)
        Me.Controls.Add(Me.StatusBtn)
        Me.Controls.Add(Me.downloadBtn)
        Me.Name = "Form1"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.miniLight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.miniLight2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.miniLight3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.miniLight4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.miniLight5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.miniLight6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.miniLight7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.miniLight8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ActBtnTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.PortsGrpBox.ResumeLayout(False)
        Me.PortsGrpBox.PerformLayout()
        Me.ActBtnGrpBox.ResumeLayout(False)
        Me.ActBtnGrpBox.PerformLayout()
        Me.DBtnGrpBox.ResumeLayout(False)
        Me.DBtnGrpBox.PerformLayout()
        Me.lightbarGrpBox.ResumeLayout(False)
        Me.lightbarGrpBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' WithEvents lets methods in the class attach with a Handles clause. Assigning a new control
    ''' to one of these fields moves those handlers to the new control and detaches them from the
    ''' old one.
    ''' </summary>
    Friend WithEvents PortsGrpBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Port1Text As System.Windows.Forms.TextBox
    Friend WithEvents Port1ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port5ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port9ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port13ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port14ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port15ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port16ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port17ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port18ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port19ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port20ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port15Text As System.Windows.Forms.TextBox
    Friend WithEvents Port20Text As System.Windows.Forms.TextBox
    Friend WithEvents Port9Text As System.Windows.Forms.TextBox
    Friend WithEvents Port14Text As System.Windows.Forms.TextBox
    Friend WithEvents Port19Text As System.Windows.Forms.TextBox
    Friend WithEvents Port18Text As System.Windows.Forms.TextBox
    Friend WithEvents Port17Text As System.Windows.Forms.TextBox
    Friend WithEvents Port13Text As System.Windows.Forms.TextBox
    Friend WithEvents Port16Text As System.Windows.Forms.TextBox
    Friend WithEvents Port5Text As System.Windows.Forms.TextBox
    Friend WithEvents ActBtnTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' The strip carries two separate status labels, this one and ProgramStatusLabel, so each can
    ''' be updated without overwriting the other.
    ''' </summary>
    Friend WithEvents StatusBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ClearAPorts As System.Windows.Forms.Button
    Friend WithEvents ClearDPorts As System.Windows.Forms.Button
    Friend WithEvents ActBtnGrpBox As System.Windows.Forms.GroupBox
    Friend WithEvents ABtn18Text As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ABtn15Text As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Activation buttons use one-digit numbers for both the check box and the text box, ABtn1
    ''' through ABtn18.
    ''' </summary>
    Friend WithEvents ABtn1ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn12Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn18ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn16Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn17ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn5Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn16ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn8Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn15ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn11Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn14ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn14Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn13ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn17Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn12ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn9Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn11ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn6Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn10ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn4Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn9ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn7Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn8ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn10Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn7ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn13Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn6ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn3Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn5ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn2Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn4ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn1Text As System.Windows.Forms.TextBox
    Friend WithEvents ABtn3ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ABtn2ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so Tick handlers may update controls
    ''' directly, but a long handler freezes the form. The same holds for Timer2 and Timer3.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DBtnGrpBox As System.Windows.Forms.GroupBox
    Friend WithEvents ClearDBtns As System.Windows.Forms.Button
    Friend WithEvents DBtn18Text As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DBtn15Text As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The DBtn check boxes are numbered with two digits (DBtn01ChkBox), while their text boxes use
    ''' one (DBtn1Text). Any name built from a number must pad only the check-box name.
    ''' </summary>
    Friend WithEvents DBtn01ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn12Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn18ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn16Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn17ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn5Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn16ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn8Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn15ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn11Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn14ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn14Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn13ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn17Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn12ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn9Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn11ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn6Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn10ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn4Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn09ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn7Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn08ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn10Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn07ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn13Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn06ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn3Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn05ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn2Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn04ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn1Text As System.Windows.Forms.TextBox
    Friend WithEvents DBtn03ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents DBtn02ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TestLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn01 As System.Windows.Forms.Button
    Friend WithEvents Btn02 As System.Windows.Forms.Button
    Friend WithEvents Btn03 As System.Windows.Forms.Button
    Friend WithEvents Btn06 As System.Windows.Forms.Button
    Friend WithEvents Btn05 As System.Windows.Forms.Button
    Friend WithEvents Btn04 As System.Windows.Forms.Button
    Friend WithEvents Btn18 As System.Windows.Forms.Button
    Friend WithEvents Btn17 As System.Windows.Forms.Button
    Friend WithEvents Btn16 As System.Windows.Forms.Button
    Friend WithEvents Btn15 As System.Windows.Forms.Button
    Friend WithEvents Btn14 As System.Windows.Forms.Button
    Friend WithEvents Btn13 As System.Windows.Forms.Button
    Friend WithEvents Btn12 As System.Windows.Forms.Button
    Friend WithEvents Btn11 As System.Windows.Forms.Button
    Friend WithEvents Btn10 As System.Windows.Forms.Button
    Friend WithEvents Btn09 As System.Windows.Forms.Button
    Friend WithEvents Btn08 As System.Windows.Forms.Button
    Friend WithEvents Btn07 As System.Windows.Forms.Button
    Friend WithEvents Btn19 As System.Windows.Forms.Button
    Friend WithEvents Btn20 As System.Windows.Forms.Button
    Friend WithEvents Btn21 As System.Windows.Forms.Button
    Friend WithEvents Btn23 As System.Windows.Forms.Button
    Friend WithEvents Btn22 As System.Windows.Forms.Button
    Friend WithEvents Btn26 As System.Windows.Forms.Button
    Friend WithEvents Btn25 As System.Windows.Forms.Button
    Friend WithEvents Btn24 As System.Windows.Forms.Button
    Friend WithEvents Btn27 As System.Windows.Forms.Button
    Friend WithEvents Btn28 As System.Windows.Forms.Button
    Friend WithEvents Btn29 As System.Windows.Forms.Button
    Friend WithEvents miniLight1 As System.Windows.Forms.PictureBox
    Friend WithEvents miniLight2 As System.Windows.Forms.PictureBox
    Friend WithEvents miniLight3 As System.Windows.Forms.PictureBox
    Friend WithEvents miniLight4 As System.Windows.Forms.PictureBox
    Friend WithEvents miniLight5 As System.Windows.Forms.PictureBox
    Friend WithEvents miniLight6 As System.Windows.Forms.PictureBox
    Friend WithEvents miniLight7 As System.Windows.Forms.PictureBox
    Friend WithEvents miniLight8 As System.Windows.Forms.PictureBox
    Friend WithEvents Port2Text As System.Windows.Forms.TextBox
    Friend WithEvents Port8ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port10ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port11ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port7ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port12ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port6ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port4ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port3ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port2ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents Port12Text As System.Windows.Forms.TextBox
    Friend WithEvents Port10Text As System.Windows.Forms.TextBox
    Friend WithEvents Port11Text As System.Windows.Forms.TextBox
    Friend WithEvents Port8Text As System.Windows.Forms.TextBox
    Friend WithEvents Port7Text As System.Windows.Forms.TextBox
    Friend WithEvents Port6Text As System.Windows.Forms.TextBox
    Friend WithEvents Port4Text As System.Windows.Forms.TextBox
    Friend WithEvents Port3Text As System.Windows.Forms.TextBox
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A HelpProvider supplies F1 help and a help string for each control it is set on.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TimerValueMin As System.Windows.Forms.TextBox
    Friend WithEvents TimerValueSec As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TimerModeSec As System.Windows.Forms.RadioButton
    Friend WithEvents StndrMode As System.Windows.Forms.RadioButton
    Friend WithEvents MntMode As System.Windows.Forms.RadioButton
    Friend WithEvents WigWagOptions As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sirenaudio_options As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents sirenspk2_options As System.Windows.Forms.ComboBox
    Friend WithEvents sirenspk1_options As System.Windows.Forms.ComboBox
    Friend WithEvents SirenLabel As System.Windows.Forms.Label
    Friend WithEvents SendPrgBtn As System.Windows.Forms.Button
    Friend WithEvents TimerModeMin As System.Windows.Forms.RadioButton
    Friend WithEvents StatusBtn As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents downloadBtn As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lightbarGrpBox As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents litebar05ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar11ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar16ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar23ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar29ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar09ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar03ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents litebar26ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar13ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents litebar20ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar08ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents litebar02ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents litebar19ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents litebar12ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents litebar07ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Spelled litebar01chkbox in lower case, unlike its siblings. Visual Basic identifiers ignore
    ''' case, so code may still refer to it as litebar01ChkBox.
    ''' </summary>
    Friend WithEvents litebar01chkbox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar25ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar14ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar21ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar27ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar04ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar10ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar15ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar22ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar28ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents clearlitebar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents DualDelayText As System.Windows.Forms.TextBox
    Friend WithEvents dualDelayChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents ProgramStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents litebar18ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents litebar06ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar17ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar24ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents litebar30ChkBox As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DoWork runs on a thread-pool thread and must not touch controls. ProgressChanged and
    ''' RunWorkerCompleted come back on the UI thread when the worker is started from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer3 As System.Windows.Forms.Timer

    Dim callstackValue As String 'for code tracing
    Dim ignTimerType As Boolean
    ''' <summary>
    ''' SByte holds -128 to 127, so a timer value of 128 or more cannot be stored here, and
    ''' converting one raises OverflowException.
    ''' </summary>
    Dim igntimerValue As SByte
    ''' <summary>
    ''' A FileStream keeps its file handle open until it is closed or disposed, and while open it
    ''' can block other writers to the same file.
    ''' </summary>
    Dim xmlFileStream As FileStream
    Dim currFilePath As String
    Dim BtnNum As Integer
    Dim BtnNumVal As Integer
    Dim TestStruct As ButtonConfig
    ''' <summary>
    ''' Not declared WithEvents, so events from this list can only be hooked with AddHandler.
    ''' </summary>
    Dim usbDevices As USBDeviceList
    ''' <summary>
    ''' Not declared WithEvents either, so its events also need AddHandler.
    ''' </summary>
    Dim FenUSBDevice As CyHidDevice
    ''' <summary>
    ''' Code running on this thread must not touch the form's controls directly. Windows Forms
    ''' controls may only be used from the thread that created them, so such calls go through Invoke
    ''' or BeginInvoke.
    ''' </summary>
    Dim DeviceThread As Thread
    Dim TestForm As Form
    Dim vidPid As String
    Dim portName As String
    Dim comPortNumber As String
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to it and its events need
    ''' AddHandler. SerialPort raises DataReceived on a thread other than the UI thread, so a
    ''' handler must go through Invoke or BeginInvoke before touching any control.
    ''' </summary>
    Dim com As System.IO.Ports.SerialPort

End Class

End Namespace
