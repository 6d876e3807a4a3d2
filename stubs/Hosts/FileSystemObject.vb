' Stand-in for Scripting.FileSystemObject of the Windows Script Host, which this machine lacks:
' the folder and file checks over System.IO.
<ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    Public Function FolderExists(path As String) As Boolean
        Return Directory.Exists(WindowsPath.ToLocal(path))
    End Function

    Public Sub CreateFolder(path As String)
        Directory.CreateDirectory(WindowsPath.ToLocal(path))
    End Sub

    Public Function FileExists(path As String) As Boolean
        Return File.Exists(WindowsPath.ToLocal(path))
    End Function
End Class

' Standing in for Windows, the stand-ins take "\" as a path separator as well as "/".
Friend Module WindowsPath
    Function ToLocal(path As String) As String
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function
End Module
