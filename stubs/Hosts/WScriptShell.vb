' Stand-in for WScript.Shell of the Windows Script Host, which this machine lacks: RegRead over
' Microsoft.Win32.Registry (Mono keeps HKEY_CURRENT_USER under ~/.mono/registry) and Run.
<ProgId("WScript.Shell")>
Public Class WScriptShell

    ' Reads the value that the last part of the name names, raising an error when the key or the
    ' value is missing.
    Public Function RegRead(name As String) As Object
        Dim cut = name.LastIndexOf("\"c)
        Dim value = Registry.GetValue(name.Substring(0, cut), name.Substring(cut + 1), Nothing)
        If value Is Nothing Then Throw New IOException("Unable to open registry key """ & name & """ for reading.")
        Return value
    End Function

    ' Starts the command line's program, a path in quotes or a first word, with the rest as its
    ' arguments, and waits for it and returns its exit code when asked.
    Public Function Run(command As String, Optional windowStyle As Integer = 1, Optional waitOnReturn As Boolean = False) As Integer
        Dim parts = Text.RegularExpressions.Regex.Match(command, "^(?:""([^""]*)""|(\S+))\s*(.*)$").Groups
        Dim program = WindowsPath.ToLocal(parts(1).Value & parts(2).Value)
        Using started = Process.Start(New ProcessStartInfo(program, parts(3).Value) With {.UseShellExecute = False})
            If Not waitOnReturn Then Return 0
            started.WaitForExit()
            Return started.ExitCode
        End Using
    End Function
End Class
