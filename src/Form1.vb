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
