' Stand-in for the QuasaVia editor, a host program that this machine lacks, found by
' CreateObject("QuasaVia.Application.17"). Its open document is the design file (SVG) that the
' setting QUASAVIA_DOCUMENT (an environment variable) names; with none set, no document is open.
' Exporting that document as SVG writes the design to the file that the export names.
<ProgId("QuasaVia.Application.17")>
Public Class EditorApplication
    Implements QuasaVia.Application

    Public Sub InitializeVBA() Implements QuasaVia.Application.InitializeVBA
    End Sub

    Public ReadOnly Property ActiveDocument As QuasaVia.Document Implements QuasaVia.Application.ActiveDocument
        Get
            Dim design = Environment.GetEnvironmentVariable("QUASAVIA_DOCUMENT")
            If String.IsNullOrEmpty(design) Then Return Nothing
            Return New EditorDocument(design)
        End Get
    End Property

    Public Function CreateStructExportOptions() As QuasaVia.StructExportOptions Implements QuasaVia.Application.CreateStructExportOptions
        Return New ExportOptions()
    End Function

    Public Function CreateStructPaletteOptions() As QuasaVia.StructPaletteOptions Implements QuasaVia.Application.CreateStructPaletteOptions
        Return New PaletteOptions()
    End Function
End Class

Public Class EditorDocument
    Implements QuasaVia.Document

    Private ReadOnly design As String

    Public Sub New(design As String)
        Me.design = design
    End Sub

    ' The stand-in selects nothing, so there is nothing to clear.
    Public Sub ClearSelection() Implements QuasaVia.Document.ClearSelection
    End Sub

    Public Function ExportEx(FileName As String, Filter As QuasaVia.cdrFilter, Range As QuasaVia.cdrExportRange, Options As QuasaVia.StructExportOptions, PaletteOptions As QuasaVia.StructPaletteOptions) As QuasaVia.ExportFilter Implements QuasaVia.Document.ExportEx
        Return New SvgExport(design, WindowsPath.ToLocal(FileName), Options.Overwrite)
    End Function
End Class

Public Class SvgExport
    Implements QuasaVia.ExportFilter

    Private ReadOnly design, target As String
    Private ReadOnly overwrite As Boolean

    Public Sub New(design As String, target As String, overwrite As Boolean)
        Me.design = design
        Me.target = target
        Me.overwrite = overwrite
    End Sub

    ' Writes the design to the target, leaving an earlier file unless Overwrite is set. Like the
    ' editor, it reports no failure to write: the caller checks that the file is there.
    Public Sub Finish() Implements QuasaVia.ExportFilter.Finish
        If File.Exists(target) AndAlso Not overwrite Then Return
        Try
            File.Copy(design, target, True)
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
        End Try
    End Sub
End Class

Public Class ExportOptions
    Implements QuasaVia.StructExportOptions

    Public Property UseColorProfile As Boolean Implements QuasaVia.StructExportOptions.UseColorProfile
    Public Property MaintainLayers As Boolean Implements QuasaVia.StructExportOptions.MaintainLayers
    Public Property Overwrite As Boolean Implements QuasaVia.StructExportOptions.Overwrite
End Class

Public Class PaletteOptions
    Implements QuasaVia.StructPaletteOptions
End Class
