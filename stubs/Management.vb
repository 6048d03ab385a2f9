' Stand-in for the System.Management device query, whose ManagementObjectSearcher.Get() throws
' NotImplementedException under Mono. Written for this project from its callers in src/: the
' devices listed are the USB devices of this machine (bus/usb/devices under sysfs, mounted at /sys
' or where the SYSFS_PATH environment variable says, as libsysfs and the kernel's perf tools read
' it), each named by its manufacturer and product as the kernel reports them; one that reports no
' product is listed with no name (Nothing).
Imports System.IO

Namespace System.Management

    Public Class PropertyData
        Public Property Value As Object
    End Class

    Public Class ManagementObject
        Public ReadOnly Property Properties As New Dictionary(Of String, PropertyData)
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly UsbDevices As String = Path.Combine(If(Environment.GetEnvironmentVariable("SYSFS_PATH"), "/sys"), "bus/usb/devices")

        Public Sub New(query As String)
        End Sub

        ''' <summary>One object per USB device; none when the machine has no USB bus.</summary>
        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection
            If Not Directory.Exists(UsbDevices) Then Return found
            For Each dev In Directory.GetDirectories(UsbDevices).OrderBy(Function(d) d)
                Dim product = Path.Combine(dev, "product"), maker = Path.Combine(dev, "manufacturer")
                Dim name As String = Nothing
                If File.Exists(product) Then name = File.ReadAllText(product).Trim()
                If name IsNot Nothing AndAlso File.Exists(maker) Then name = File.ReadAllText(maker).Trim() & " " & name
                Dim obj As New ManagementObject
                obj.Properties("Name") = New PropertyData With {.Value = name}
                found.Add(obj)
            Next
            Return found
        End Function
    End Class

End Namespace
