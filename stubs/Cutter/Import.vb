' Stand-in for the cutter program Sure Cuts A Lot 3 Pro, a host program that this machine lacks, as
' its import.exe. Run with a folder, as a user runs the cutter first, it registers that folder as
' import_path and its own folder as app_path. Run with /P profile /F name, as the plug-in runs it,
' it takes import_path\name.svg and records what it received in import.log beside itself.
Module Import
    Const CutterKey = "HKEY_CURRENT_USER\Software\ElviBex\SureCutsALot3Pro"

    Function Main(args As String()) As Integer
        Dim home = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        If args.Length = 1 Then
            Registry.SetValue(CutterKey, "import_path", Path.GetFullPath(args(0)))
            Registry.SetValue(CutterKey, "app_path", home)
            Return 0
        End If
        Dim profile = args(Array.IndexOf(args, "/P") + 1)
        Dim name = args(Array.IndexOf(args, "/F") + 1)
        Dim received = New FileInfo(Path.Combine(CStr(Registry.GetValue(CutterKey, "import_path", "")), name & ".svg"))
        File.AppendAllText(Path.Combine(home, "import.log"), $"{name} {profile} {received.Length} bytes {received.FullName}{Environment.NewLine}")
        Return 0
    End Function
End Module
