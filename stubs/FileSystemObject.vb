' Stand-in for the Scripting.FileSystemObject COM class, which isn't here; CreateObject finds it by
' its ProgId. GetDrive(path).SerialNumber gives the device number of the file system that holds the
' path, where Windows gives the volume's serial number.
Imports System.Runtime.InteropServices

<ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject
    Public Function GetDrive(ByVal DriveSpec As String) As Drive
        Return New Drive With {.SerialNumber = New Mono.Unix.UnixFileInfo(DriveSpec).Device}
    End Function
End Class

Public Class Drive
    Public Property SerialNumber As Long
End Class
