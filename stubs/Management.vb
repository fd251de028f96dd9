' Stand-in for WMI's device list (System.Management), which Mono does not implement; the build
' uses it in place of the real assembly off Windows. It has only what Form1.ButtonGetCom_Click
' calls. Win32_PnPEntity is answered from the serial devices really present: each COMn link in
' the working folder (such as the serial stand-in's pty) is a device named "<its target> (COMn)"
' with Status "OK".
Imports System.Runtime.InteropServices

Namespace Global.System.Management

    Public Class ManagementObjectSearcher

        <DllImport("libc", SetLastError:=True)>
        Private Shared Function readlink(path As String, buf As Byte(), size As IntPtr) As IntPtr
        End Function

        Public Sub New(scope As String, queryString As String)
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim coll As New ManagementObjectCollection
            Dim buf(4095) As Byte
            For Each path As String In IO.Directory.GetFileSystemEntries(".", "COM*")
                Dim name As String = IO.Path.GetFileName(path)
                Dim n As Integer = readlink(path, buf, New IntPtr(buf.Length)).ToInt32()
                If n > 0 AndAlso IO.File.Exists(path) AndAlso IsNumeric(Mid(name, 4)) Then
                    Dim device As New ManagementObject
                    device.Properties("Name") = Text.Encoding.UTF8.GetString(buf, 0, n) & " (" & name & ")"
                    device.Properties("Status") = "OK"
                    coll.Add(device)
                End If
            Next
            Return coll
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObject
        Friend Properties As New Dictionary(Of String, Object)

        Public Function GetPropertyValue(propertyName As String) As Object
            Return Properties(propertyName)
        End Function
    End Class
End Namespace
