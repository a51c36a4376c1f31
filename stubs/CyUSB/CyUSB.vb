' Stand-in for Cypress's CyUSB library and, behind it, the controller (a USB HID device).
' Only the members the program calls. A device is attached while the environment variable
' CYUSB_DEVICES names its VID:PID in hex (e.g. FE1E:1001; several separated by ";"). The simulated
' controller keeps, for the life of the process, the last report written for each button id
' (DataBuf(1), 1 to 29) and reads them back in button order 1 to 29, then starts over.
Namespace CyUSB

    Public Class CyConst
        Public Const DEVICES_HID As Byte = &H4
    End Class

    Public Class CyHidReport
        Public DataBuf(22) As Byte
    End Class

    Public Class USBDeviceList
        Public Event DeviceAttached As EventHandler
        Public Event DeviceRemoved As EventHandler

        Private ReadOnly devices As New Dictionary(Of String, CyHidDevice)

        Public Sub New(ByVal deviceMask As Byte)
        End Sub

        ''' <summary>The attached HID device with these ids, else Nothing.</summary>
        Default Public ReadOnly Property Item(ByVal VID As Integer, ByVal PID As Integer) As CyHidDevice
            Get
                Dim key As String = VID.ToString("X4") & ":" & PID.ToString("X4")
                Dim attached As String = If(Environment.GetEnvironmentVariable("CYUSB_DEVICES"), "")
                If Not attached.ToUpperInvariant().Split(";"c).Contains(key) Then Return Nothing
                If Not devices.ContainsKey(key) Then devices(key) = New CyHidDevice()
                Return devices(key)
            End Get
        End Property
    End Class

    Public Class CyHidDevice
        Private Shared ReadOnly stored(29)() As Byte
        Private Shared nextButton As Integer = 1

        Public ReadOnly Property Outputs As New CyHidReport
        Public ReadOnly Property Inputs As New CyHidReport

        ''' <summary>Stores the output report under its button id (DataBuf(1)).</summary>
        Public Function WriteOutput() As Boolean
            Dim id As Integer = Outputs.DataBuf(1)
            If id < 1 Or id > 29 Then Return False
            stored(id) = CType(Outputs.DataBuf.Clone(), Byte())
            Return True
        End Function

        ''' <summary>Gives back the report of the next button in order 1 to 29; zeros if never written.</summary>
        Public Function ReadInput() As Boolean
            Dim report As Byte() = If(stored(nextButton), New Byte(22) {})
            Array.Copy(report, Inputs.DataBuf, report.Length)
            nextButton = nextButton Mod 29 + 1
            Return True
        End Function
    End Class

End Namespace
