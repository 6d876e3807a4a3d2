/*
 * The QuasaVia interfaces that the classes in this folder list, and the editor objects that a
 * client program drives. Each IDraw-prefixed interface extends its VGCore interface with the public
 * members that its class implements, and the same-named interface is the one that callers hold.
 * Application hands out the document and the option objects that an export takes.
 */
namespace QuasaVia
{
    public interface IDrawCloneLink : VGCore.IVGCloneLink
    {
        /// <summary>
        /// Declaring RestoreAllLinks with new hides the VGCore member of the same signature, so one
        /// public method in an implementing class satisfies both, while callers of this interface
        /// bind to this declaration.
        /// </summary>
        new void RestoreAllLinks();
    }

    /// <summary>
    /// This adds no members, so any object of this type also satisfies IDrawCloneLink and
    /// VGCore.IVGCloneLink; the other same-named interfaces below follow the same pattern.
    /// </summary>
    public interface CloneLink : IDrawCloneLink { }

    public interface IDrawTextColumns : VGCore.IVGTextColumns { }

    public interface TextColumns : IDrawTextColumns { }

    public interface IDrawTextFrames : VGCore.IVGTextFrames
    {
        /// <summary>
        /// TextRange here does not derive from VGCore.IVGTextRange, so this is not a narrower
        /// return type but a second member beside the base get_Range. Because the two signatures
        /// match, an implementing class must supply both and make at least one of them explicit.
        /// </summary>
        new TextRange get_Range(int Index, int Count = 1);
    }

    public interface TextFrames : IDrawTextFrames { }

    public interface IDrawTextLines : VGCore.IVGTextLines { }

    public interface TextLines : IDrawTextLines { }

    public interface IDrawTextParagraphs : VGCore.IVGTextParagraphs { }

    public interface TextParagraphs : IDrawTextParagraphs { }

    public interface IDrawTextRanges : VGCore.IVGTextRanges
    {
        /// <summary>
        /// Unlike get_Range above, the returned TextRanges is itself a VGCore.IVGTextRanges through
        /// IDrawTextRanges, so an implementation can return the same object from this member and
        /// from the base Reverse.
        /// </summary>
        new TextRanges Reverse();
    }

    public interface TextRanges : IDrawTextRanges { }

    public interface IDrawTextTabPositions : VGCore.IVGTextTabPositions
    {
        new void Clear();
        /// <summary>
        /// The alignment parameter here is QuasaVia.cdrTextTabAlignment, a different enum from the
        /// VGCore one. As a result, Add and AddEvery overload the base members rather than hide
        /// them, and need no new.
        /// </summary>
        TextTabPosition Add(double Position, cdrTextTabAlignment Alignment = cdrTextTabAlignment.cdrTextTabLeft, bool Leadered = false);
        void AddEvery(double Position, cdrTextTabAlignment Alignment = cdrTextTabAlignment.cdrTextTabLeft, bool Leadered = false);
    }

    public interface TextTabPositions : IDrawTextTabPositions { }

    public interface IDrawTextWords : VGCore.IVGTextWords { }

    public interface TextWords : IDrawTextWords { }

    public interface IDrawTextureFillProperties : VGCore.IVGTextureFillProperties { }

    public interface TextureFillProperties : IDrawTextureFillProperties { }

    public interface IDrawTextureFillProperty : VGCore.IVGTextureFillProperty { }

    public interface TextureFillProperty : IDrawTextureFillProperty { }

    /// <summary>
    /// These two option types extend VGCore directly, with no IDraw layer between.
    /// </summary>
    public interface StructImportCropOptions : VGCore.IStructImportCropOptions { }

    public interface StructImportResampleOptions : VGCore.IStructImportResampleOptions { }

    public interface IDrawStructOpenOptions : VGCore.IVGStructOpenOptions { }

    public interface StructOpenOptions : IDrawStructOpenOptions { }

    public interface IDrawStructPasteOptions : VGCore.IVGStructPasteOptions { }

    public interface StructPasteOptions : IDrawStructPasteOptions { }

    public interface TextRange { }

    public interface TextTabPosition { }

    /// <summary>
    /// This enum belongs to this namespace and has a single member with value 0, which the Add and
    /// AddEvery defaults above use.
    /// </summary>
    public enum cdrTextTabAlignment { cdrTextTabLeft }

    public interface Application
    {
        void InitializeVBA();
        Document ActiveDocument { get; }
        /// <summary>
        /// Interfaces cannot be constructed, so these two Create methods are the shown source of
        /// the option objects that ExportEx takes.
        /// </summary>
        StructExportOptions CreateStructExportOptions();
        StructPaletteOptions CreateStructPaletteOptions();
    }

    public interface Document
    {
        void ClearSelection();
        /// <summary>
        /// The returned ExportFilter exposes only Finish.
        /// </summary>
        ExportFilter ExportEx(string FileName, cdrFilter Filter, cdrExportRange Range, StructExportOptions Options, StructPaletteOptions PaletteOptions);
    }

    public interface StructExportOptions
    {
        bool UseColorProfile { get; set; }
        bool MaintainLayers { get; set; }
        bool Overwrite { get; set; }
    }

    public interface StructPaletteOptions { }

    public interface ExportFilter
    {
        void Finish();
    }

    /// <summary>
    /// cdrSVG and cdrAllPages are the only named values of these two enums, so an ExportEx call has
    /// one named filter and one named range to choose from.
    /// </summary>
    public enum cdrFilter { cdrSVG }

    public enum cdrExportRange { cdrAllPages }
}
