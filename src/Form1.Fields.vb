Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports CyUSB
Imports System.Management
Imports System.Timers
Imports System.IO.Ports
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace LandeVel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Global Varibles"

    'Stack track 
    Private callstack As New System.Diagnostics.StackTrace(True)

    'Booleans for checks for file load and save
    Dim fileLoaded As Boolean = False
    Dim fileSaved As Boolean = False

    'For buttons reference    
    Dim currBtn As SByte = 0
    ''' <summary>
    ''' SByte holds -128 to 127, enough for button indices 0 to 29.
    ''' </summary>
    Dim myBtn As SByte = 0
    Dim BtnRef As New Button 'Reference button. Used in changeBtnClick() method.
    Dim BtnTxtRef As New TextBox 'Reference textbox used to update dialog text boxes if necessary.

    'file loading global variables

    'Low Voltage Warning Toggles
    Dim FlashMode As Boolean = True
    Dim NightMode As Boolean = True
    Dim IgnMode As Boolean = True
    Dim StandbyMode As Boolean = True
    Dim DayMode As Boolean = True
    Dim PwrBtn As Boolean = True
    Dim BootMode As Boolean = False

    'ComboBox collections
    Dim APortsCol As New Collection()
    Dim PrgBtnsCol As New Collection()
    Dim BtnTextCol As New Collection()
    Dim BtnCfgCol As New Collection()
    Dim ABtnsCol As New Collection()
    Dim DBtnCol As New Collection()
    Dim lightbarCol As New Collection()

    'Program buttons
    Dim BtnClicked As Object = False
    Dim saveProgBtnClicked As Boolean = False
    Dim BtnToPrgm As Integer = 0
    ''' <summary>
    ''' A bound of 29 gives 30 entries, indices 0 to 29, the same size as SaveBtnStruct and
    ''' ProgBtnArray.
    ''' </summary>
    Dim BtnStruct(29) As ButtonConfig
    Dim SaveBtnStruct(29) As ButtonConfig
    Dim PrgBtn As New Button
    Dim ProgBtnArray(29) As Boolean

    Dim connected As Boolean = False
    Dim VID As Integer = &HFE1E
    Dim PID As Integer = &H1001
    Dim VID2 As Integer = &H4B4
    Dim PID2 As Integer = &HB725
    Dim PortsLabels(33) As String
    Dim PortsLabelCol As New Collection()

    'Sound Variables
    Dim audioHash As New Hashtable
    ''' <summary>
    ''' Bounds 28 and 22 give 29 rows of 23 bytes, the same length as DataBuffer.
    ''' </summary>
    Dim deviceArray(28, 22) As Byte     'Assumes index based upon the order that the combobox selection appears. (I.E. 0 is always part of combo box part 1)
    Dim speakerState As Boolean = False 'Used for uploading program
    Dim SirenState As Boolean = False

    'This is for detecting a mitador after it has been enumerated
    Dim mos As New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_PnPEntity WHERE ClassGuid=""{4d36e978-e325-11ce-bfc1-08002be10318}""")
    ''' <summary>
    ''' Get runs the WMI query once, when the form is built, so q lists only the ports present at
    ''' that moment; a device plugged in later needs a new query.
    ''' </summary>
    Dim q As ManagementObjectCollection = mos.Get

    'COM Port alert flag
    Dim serialPortFailUnplug As Boolean = False
    Dim comPortConnected As Boolean = False
    Dim mitador4200COMConnected As Boolean = False
    Dim comPortConnectedWorkerCompleted As Boolean = True
    Dim DataBuffer(22) As Byte
    Dim DataBufferRecieve(22) As Byte
    Dim DataBufferRecieveTest(660) As Byte


#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only an explicit Dispose call disposes the designer components; when called from the
            ' finalizer, managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws, so the base form is still disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
