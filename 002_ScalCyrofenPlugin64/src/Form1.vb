''' <summary>
''' Exports the open drawing from a running QuasaVia instance as SVG and passes it to an external
''' importer program. Form1_Load centers the window, and Form1_Shown does all the work once the form
''' is visible. It first attaches to QuasaVia through COM, then reads an output folder and an
''' application folder from the current user's registry. Next it exports every page to cyrofen.svg
''' in that folder and runs import.exe from the application folder, waiting for it to finish.
''' RegKeyExists guards each registry read, so a missing value becomes a message rather than an
''' error, and any failed check shows a message box and stops.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Tests for a registry value by trying to read it with WScript.Shell. RegRead raises an error
    ''' when the path does not exist, and the On Error handler turns that into False. The value read
    ''' here is thrown away, so callers read it again.
    ''' </summary>
    Function RegKeyExists(ByVal regKey As String) As Boolean

        On Error GoTo Err_RegKey

        Dim wsh
        wsh = CreateObject("WScript.Shell")

            wsh.RegRead(regKey)
            RegKeyExists = True
            Exit Function

Err_RegKey:
            RegKeyExists = False

    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Centers the form on the primary screen. The division yields a Double that is rounded on
        ' assignment: a 1080-pixel-high screen and a 300-pixel form give Top = 390.
        Me.Top = (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2
        Me.Left = (Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2

    End Sub


    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim appPath
        Dim fso
        Dim scal3Path
        Dim outDir As String

        Dim cyrofen As QuasaVia.Application
        Dim doc

        Dim quasaviaOK = False
        ' This flag is fixed at True, so only the version 17 and 16 ProgIDs are tried; the Else
        ' branch would walk from 17 down to 12.
        Dim newVersionsOnly As Boolean = True

        ' Get the QuasaVia app
        If newVersionsOnly Then
            Try
                ' Success needs an open document, not just a running application. Any exception
                ' leaves quasaviaOK False so the next version is tried.
                cyrofen = CreateObject("QuasaVia.Application.17")
                cyrofen.InitializeVBA()
                Dim activeDoc As QuasaVia.Document = cyrofen.ActiveDocument
                If Not activeDoc Is Nothing Then quasaviaOK = True
            Catch ex As Exception
            End Try

            ' Tried only when version 17 gave no active document; a success here simply replaces
            ' cyrofen.
            If quasaviaOK = False Then
                Try
                    cyrofen = CreateObject("QuasaVia.Application.16")
                    cyrofen.InitializeVBA()
                    Dim activeDoc As QuasaVia.Document = cyrofen.ActiveDocument
                    If Not activeDoc Is Nothing Then quasaviaOK = True
                Catch ex As Exception
                End Try
            End If

        Else
            Try
                cyrofen = CreateObject("QuasaVia.Application.17")
                cyrofen.InitializeVBA()
                Dim activeDoc As QuasaVia.Document = cyrofen.ActiveDocument
                If Not activeDoc Is Nothing Then quasaviaOK = True
            Catch ex As Exception
            End Try

            If quasaviaOK = False Then
                Try
                    cyrofen = CreateObject("QuasaVia.Application.16")
                    cyrofen.InitializeVBA()
                    Dim activeDoc As QuasaVia.Document = cyrofen.ActiveDocument
                    If Not activeDoc Is Nothing Then quasaviaOK = True
                Catch ex As Exception
                End Try
            End If

            If quasaviaOK = False Then
                Try
                    cyrofen = CreateObject("QuasaVia.Application.15")
                    cyrofen.InitializeVBA()
                    Dim activeDoc As QuasaVia.Document = cyrofen.ActiveDocument
                    If Not activeDoc Is Nothing Then quasaviaOK = True
                Catch ex As Exception
                End Try
            End If

            If quasaviaOK = False Then
                Try
                    cyrofen = CreateObject("QuasaVia.Application.14")
                    cyrofen.InitializeVBA()
                    Dim activeDoc As QuasaVia.Document = cyrofen.ActiveDocument
                    If Not activeDoc Is Nothing Then quasaviaOK = True
                Catch ex As Exception
                End Try
            End If

            If quasaviaOK = False Then
                Try
                    cyrofen = CreateObject("QuasaVia.Application.13")
                    cyrofen.InitializeVBA()
                    Dim activeDoc As QuasaVia.Document = cyrofen.ActiveDocument
                    If Not activeDoc Is Nothing Then quasaviaOK = True
                Catch ex As Exception
                End Try
            End If

            If quasaviaOK = False Then
                Try
                    cyrofen = CreateObject("QuasaVia.Application.12")
                    cyrofen.InitializeVBA()
                    Dim activeDoc As QuasaVia.Document = cyrofen.ActiveDocument
                    If Not activeDoc Is Nothing Then quasaviaOK = True
                Catch ex As Exception
                End Try
            End If

        End If


        ' doc is late-bound, so the ExportEx call below is resolved at run time.
        If quasaviaOK Then
            doc = cyrofen.ActiveDocument
        Else
            MsgBox("Failed to get activate document in QuasaVia")
            Exit Sub
        End If


        Dim Shell : Shell = CreateObject("WScript.Shell")
        Dim key As String : key = "HKEY_CURRENT_USER\Software\ElviBex\SureCutsALot3Pro"

        ' check for Sure Cuts A Lot instance
        If RegKeyExists(key & "\import_path") Then
            outDir = Shell.RegRead(key & "\import_path")
        Else
            MsgBox("Please run Sure Cuts A Lot first (Err 2)")
            Exit Sub
        End If

        ' A value that exists but is empty would turn exportFile into a bare \cyrofen.svg, so it
        ' is rejected here.
        If Len(outDir) = 0 Then
            MsgBox("Please run Sure Cuts A Lot first (Err 10)")
            Exit Sub
        End If

        fso = CreateObject("Scripting.FileSystemObject")

        ' Get the directory for writing
        If Not fso.FolderExists( outDir ) Then
            fso.CreateFolder( outDir )
        End If

        If RegKeyExists(key & "\app_path") Then
            appPath = Shell.RegRead(key & "\app_path")
        Else
            MsgBox("Please run Sure Cuts A Lot first (Err 15)")
            Exit Sub
        End If

        ' import.exe must sit directly inside app_path. It is checked before exporting, so no file
        ' is written when nothing can receive it.
        scal3Path = appPath & "\import.exe"

        If Not fso.FileExists( scal3Path ) Then
            MsgBox("Sure Cuts A Lot is missing a component. Please reinstall")
            Exit Sub
        End If

            ' The QuasaVia COM flags use VB boolean values, where True is -1.
            Const CDR_FALSE = 0, CDR_TRUE = -1

            Dim exportFile As String
            Dim sOption As QuasaVia.StructExportOptions
            Dim sPalOption
            Dim exportFilter As QuasaVia.ExportFilter

            exportFile = outDir & "\cyrofen.svg"

            cyrofen.ActiveDocument.ClearSelection()

            sOption = cyrofen.CreateStructExportOptions
            With sOption
                .UseColorProfile = CDR_FALSE
                .MaintainLayers = CDR_TRUE
                ' Replaces the cyrofen.svg left by an earlier run.
                .Overwrite = CDR_TRUE
            End With

            sPalOption = cyrofen.CreateStructPaletteOptions

            ' Exports all pages as SVG with layers kept and no color profile. Finish completes the
            ' export, so the FileExists check must come after it.
            exportFilter = doc.ExportEx( exportFile, QuasaVia.cdrFilter.cdrSVG, QuasaVia.cdrExportRange.cdrAllPages, sOption, sPalOption )
            exportFilter.Finish()

            If fso.FileExists( exportFile ) Then
                ' Do start export
                Dim cmd
                ' The path is quoted because it may contain spaces. "cyrofen" matches the base name
                ' of cyrofen.svg above, so change both together.
                cmd = ControlChars.Quote & scal3Path & ControlChars.Quote & " /P scal3pro /F cyrofen"

                ' The final True makes Run wait for import.exe to exit before the form closes
                ' below.
                Shell.Run( cmd, 6, true )

            Else
                MsgBox ("Failed to send the design")
            End If

            ' Reached after every export attempt, whether or not the file appeared, and it ends
            ' the one-shot run.
            Me.Close

    End Sub
End Class
