' Stand-in for the framework's System.Management (WMI), whose ManagementObjectSearcher Mono does
' not implement. Only the members the program calls. Get() lists this machine's serial ports as
' WMI lists serial-port PnP entities: "Caption" is "<name> (<port>)" and "PNPDeviceID" is
' USB\VID_xxxx&PID_yyyy\<serial> where sysfs shows the port is a USB device. The environment
' variable WMI_SERIAL_PORTS adds ports: "port=PNPDeviceID", several separated by ";".
Imports System.IO

Namespace System.Management

    Public Class ManagementObject
        Private ReadOnly properties As New Dictionary(Of String, Object)

        Friend Sub New(ByVal port As String, ByVal name As String, ByVal pnpDeviceId As String)
            properties("Caption") = name & " (" & port & ")"
            properties("PNPDeviceID") = pnpDeviceId
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        Public Sub New(ByVal scope As String, ByVal queryString As String)
        End Sub

        ''' <summary>Lists the serial ports present at this moment.</summary>
        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection
            For Each port As String In IO.Ports.SerialPort.GetPortNames()
                found.Add(UsbPort(port))
            Next
            For Each entry As String In If(Environment.GetEnvironmentVariable("WMI_SERIAL_PORTS"), "").Split(";"c)
                Dim parts As String() = entry.Split(New Char() {"="c}, 2)
                If parts.Length = 2 Then found.Add(New ManagementObject(parts(0), "Communications Port", parts(1)))
            Next
            Return found
        End Function

        Private Declare Function realpath Lib "libc" (ByVal path As String, ByVal resolved As IntPtr) As IntPtr

        ' A tty whose sysfs device lies below a USB device gets that device's ids.
        Private Shared Function UsbPort(ByVal port As String) As ManagementObject
            Dim resolved As IntPtr = realpath("/sys/class/tty/" & Path.GetFileName(port) & "/device", IntPtr.Zero)
            Dim dir As String = If(resolved = IntPtr.Zero, Nothing, Runtime.InteropServices.Marshal.PtrToStringAnsi(resolved))
            While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir, "idVendor"))
                dir = Path.GetDirectoryName(dir)
            End While
            If dir Is Nothing Then Return New ManagementObject(port, "Communications Port", "ACPI\PNP0501\" & Path.GetFileName(port))
            Dim read = Function(name As String) If(File.Exists(Path.Combine(dir, name)), File.ReadAllText(Path.Combine(dir, name)).Trim(), "")
            Return New ManagementObject(port, If(read("product") = "", "USB Serial Device", read("product")),
                "USB\VID_" & read("idVendor").ToUpperInvariant() & "&PID_" & read("idProduct").ToUpperInvariant() & "\" & read("serial"))
        End Function
    End Class

End Namespace
