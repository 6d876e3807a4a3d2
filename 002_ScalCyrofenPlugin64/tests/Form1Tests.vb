' Runs Form1 as the program runs it, under Xvfb, with the stand-ins from stubs/ in this folder: the
' editor's document comes from QUASAVIA_DOCUMENT and the cutter's registration from the registry.
<TestFixture>
Public Class Form1Tests
    Const CutterKey = "Software\ElviBex\SureCutsALot3Pro"
    Private work, importLog As String
    ''' <summary>
    ''' Set by RunUntilClosed: True when Form1 was still open after its message box had closed, or
    ''' after the 60-second deadline passed, and the loop had to close it.
    ''' </summary>
    Private leftOpen As Boolean
    Private seenBounds As Drawing.Rectangle

    <SetUp>
    Public Sub Register()
        ' A random folder name gives each test its own design and import folders, and TearDown
        ' deletes them.
        work = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(work)
        File.WriteAllText(Path.Combine(work, "design.svg"), "<svg xmlns=""http://www.w3.org/2000/svg""><rect width=""4"" height=""2""/></svg>")
        Environment.SetEnvironmentVariable("QUASAVIA_DOCUMENT", Path.Combine(work, "design.svg"))
        Using key = Registry.CurrentUser.CreateSubKey(CutterKey)
            ' The import folder is not created here, so a sending test also checks that the folder
            ' gets made.
            key.SetValue("import_path", Path.Combine(work, "import"))
            ' import.log is expected in the test directory because the program registered as
            ' app_path writes its log in its own folder.
            key.SetValue("app_path", TestContext.CurrentContext.TestDirectory)
            ' Mono writes the registry out late, and import.exe reads it in a process of its own.
            key.Flush()
        End Using
        importLog = Path.Combine(TestContext.CurrentContext.TestDirectory, "import.log")
    End Sub

    <TearDown>
    Public Sub Unregister()
        Environment.SetEnvironmentVariable("QUASAVIA_DOCUMENT", Nothing)
        ' Passing False means no exception is raised if a test has already removed the key.
        Registry.CurrentUser.DeleteSubKeyTree(CutterKey, False)
        Directory.Delete(work, True)
        File.Delete(importLog)
    End Sub

    ' Runs the message loop until Form1 closes. A message box is read and closed; a Form1 still
    ' open after its message is closed too, and leftOpen tells so. Returns the message, if any.
    Private Function RunUntilClosed(start As Action) As String
        Dim message As String = Nothing
        ' Without a message box, Form1 is closed only once this deadline passes, so a Form1 that
        ' never finishes cannot hang the run.
        Dim deadline = Date.Now.AddSeconds(60)
        leftOpen = False
        ' A Tick timer runs on the message loop's thread, so it can read and close forms without
        ' marshalling.
        Using watch As New Timer With {.Interval = 50}
            AddHandler watch.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms
                        If TypeOf open Is Form1 Then
                            seenBounds = open.Bounds
                            If message Is Nothing AndAlso Date.Now < deadline Then Continue For
                            leftOpen = True
                        Else
                            ' Any open form that is not Form1 is taken as the message box, and its
                            ' non-public msgbox_text field is read by reflection.
                            message = CStr(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open))
                        End If
                        open.Close()
                        ' Only one form is closed per tick, because closing a form changes
                        ' OpenForms while it is being looped over.
                        Exit For
                    Next
                End Sub
            watch.Start()
            start()
        End Using
        Return message
    End Function

    Private Function RunForm1() As String
        Return RunUntilClosed(Sub() Application.Run(New Form1()))
    End Function

    <Test>
    Public Sub StartShowsForm1CentredOnThePrimaryScreen()
        Environment.SetEnvironmentVariable("QUASAVIA_DOCUMENT", Nothing)
        ' Creates the project's own application class and runs it with no arguments, as program
        ' startup does.
        Dim app = CType(Activator.CreateInstance(GetType(Form1).Assembly.GetType("ScalCyrofenPlugin64.My.MyApplication")), ApplicationServices.WindowsFormsApplicationBase)
        RunUntilClosed(Sub() app.Run(New String() {}))
        Dim screen = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        ' Doubling avoids halving an odd width. For a 1024-pixel screen, a 300-wide form at Left
        ' 362 gives 724 + 300 - 1024 = 0, and the tolerance of 1 allows for rounding.
        Assert.That(Math.Abs(2 * seenBounds.Left + seenBounds.Width - screen.Width), Iz.LessThanOrEqualTo(1))
        Assert.That(Math.Abs(2 * seenBounds.Top + seenBounds.Height - screen.Height), Iz.LessThanOrEqualTo(1))
    End Sub

    <Test>
    Public Sub SendsTheDesignToTheCutterThroughAMissingImportFolder()
        Assert.That(RunForm1(), Iz.Null)
        Assert.That(leftOpen, Iz.False)
        Dim design = File.ReadAllText(Path.Combine(work, "design.svg"))
        Assert.That(File.ReadAllText(Path.Combine(work, "import", "cyrofen.svg")), Iz.EqualTo(design))
        ' The design is plain ASCII, so its character count equals the byte count that the log
        ' reports.
        Assert.That(File.ReadAllText(importLog), Does.StartWith($"cyrofen scal3pro {design.Length} bytes"))
    End Sub

    <Test>
    Public Sub NoEditorDocumentStopsWithItsMessage()
        Environment.SetEnvironmentVariable("QUASAVIA_DOCUMENT", Nothing)
        Assert.That(RunForm1(), Iz.EqualTo("Failed to get activate document in QuasaVia"))
        Assert.That(leftOpen, Iz.True)
    End Sub

    <TestCase("import_path", Nothing, "(Err 2)")>
    <TestCase("import_path", "", "(Err 10)")>
    <TestCase("app_path", Nothing, "(Err 15)")>
    <TestCase("app_path", "/", "missing a component")>
    Public Sub CutterRegistrationChecksStopWithTheirMessage(name As String, value As String, expected As String)
        Using key = Registry.CurrentUser.OpenSubKey(CutterKey, True)
            ' Nothing deletes the value, while any other value replaces it.
            If value Is Nothing Then key.DeleteValue(name) Else key.SetValue(name, value)
        End Using
        Assert.That(RunForm1(), Does.Contain(expected))
        Assert.That(leftOpen, Iz.True)
        ' With no log, the import program never ran.
        Assert.That(File.Exists(importLog), Iz.False)
    End Sub

    <Test>
    Public Sub AnExportThatWritesNoFileFailsAndCloses()
        ' A folder occupying the export's file name makes the copy fail, so no file appears at
        ' that path.
        Directory.CreateDirectory(Path.Combine(work, "import", "cyrofen.svg"))
        Assert.That(RunForm1(), Iz.EqualTo("Failed to send the design"))
        Assert.That(leftOpen, Iz.False)
        Assert.That(File.Exists(importLog), Iz.False)
    End Sub
End Class
