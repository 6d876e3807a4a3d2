/*
 * The editor's core interfaces and enums that the QuasaVia classes implement explicitly or name in
 * their members. Each interface declares only the members that its class implements for it, and
 * the types that are only named carry no members.
 */
namespace VGCore
{
    using System.Collections;

    public interface IVGCloneLink
    {
        /// <summary>
        /// Application, Parent and CloneParent are get-only, while the five Linked flags below can
        /// each be read and set on their own.
        /// </summary>
        IVGApplication Application { get; }
        IVGShape Parent { get; }
        IVGShape CloneParent { get; }
        bool FillLinked { get; set; }
        bool OutlineLinked { get; set; }
        bool ShapeLinked { get; set; }
        bool TransformLinked { get; set; }
        bool BitmapColorMaskLinked { get; set; }
        void RestoreAllLinks();
    }

    public interface IVGTextColumns
    {
        /// <summary>
        /// GetEnumerator returns the non-generic IEnumerator, so foreach over any of these
        /// collections yields object elements that the caller must cast. The pattern-based
        /// GetEnumerator is enough for foreach even though the interface does not extend
        /// IEnumerable.
        /// </summary>
        IEnumerator GetEnumerator();
        /// <summary>
        /// The indexer takes an optional Count, so columns[i] passes Count as 1 and columns[i, n]
        /// passes n. Lines, paragraphs and words declare the same indexer, along with All, First
        /// and Last.
        /// </summary>
        IVGTextRange this[int Index, int Count = 1] { get; }
        int Count { get; }
        IVGTextRange All { get; }
        IVGTextRange First { get; }
        IVGTextRange Last { get; }
    }

    public interface IVGTextFrames
    {
        IEnumerator GetEnumerator();
        /// <summary>
        /// Frames use get_Item and get_Range methods instead of an indexer, so callers write
        /// frames.get_Item(i). get_Item yields an IVGTextFrame, while get_Range yields an
        /// IVGTextRange.
        /// </summary>
        IVGTextFrame get_Item(int Index);
        int Count { get; }
        IVGTextRange get_Range(int Index, int Count = 1);
        IVGTextRange All { get; }
        IVGTextFrame First { get; }
        IVGTextFrame Last { get; }
    }

    public interface IVGTextLines
    {
        IEnumerator GetEnumerator();
        IVGTextRange this[int Index, int Count = 1] { get; }
        int Count { get; }
        IVGTextRange All { get; }
        IVGTextRange First { get; }
        IVGTextRange Last { get; }
    }

    public interface IVGTextParagraphs
    {
        IEnumerator GetEnumerator();
        IVGTextRange this[int Index, int Count = 1] { get; }
        int Count { get; }
        IVGTextRange All { get; }
        IVGTextRange First { get; }
        IVGTextRange Last { get; }
    }

    public interface IVGTextRanges
    {
        IEnumerator GetEnumerator();
        /// <summary>
        /// This indexer takes only Index, with no Count, unlike the other text collections.
        /// </summary>
        IVGTextRange this[int Index] { get; }
        int Count { get; }
        IVGTextRange First { get; }
        IVGTextRange Last { get; }
        IVGTextRanges Reverse();
    }

    public interface IVGTextTabPositions
    {
        IVGTextTabPosition this[int Index] { get; }
        int Count { get; }
        IEnumerator GetEnumerator();
        /// <summary>
        /// LeaderSpacing and LeaderCharacter are both read-write, and LeaderCharacter is a string
        /// rather than a char.
        /// </summary>
        int LeaderSpacing { get; set; }
        string LeaderCharacter { get; set; }
        void Clear();
        /// <summary>
        /// Add returns the new IVGTextTabPosition, while AddEvery returns nothing. Both default to
        /// cdrTextTabLeft and Leadered false.
        /// </summary>
        IVGTextTabPosition Add(double Position, cdrTextTabAlignment Alignment = cdrTextTabAlignment.cdrTextTabLeft, bool Leadered = false);
        void AddEvery(double Position, cdrTextTabAlignment Alignment = cdrTextTabAlignment.cdrTextTabLeft, bool Leadered = false);
    }

    public interface IVGTextWords
    {
        IEnumerator GetEnumerator();
        IVGTextRange this[int Index, int Count = 1] { get; }
        int Count { get; }
        IVGTextRange All { get; }
        IVGTextRange First { get; }
        IVGTextRange Last { get; }
    }

    public interface IVGTextureFillProperties
    {
        int Count { get; }
        /// <summary>
        /// The index parameter is typed object, so this one indexer accepts either a number or a
        /// name, and the implementation must tell them apart at run time.
        /// </summary>
        IVGTextureFillProperty this[object IndexOrName] { get; }
        IEnumerator GetEnumerator();
    }

    public interface IVGTextureFillProperty
    {
        string Name { get; }
        cdrTexturePropertyType Type { get; }
        /// <summary>
        /// Value is an object and can be set, while Name and Type are get-only.
        /// </summary>
        object Value { get; set; }
    }

    public interface IStructImportCropOptions
    {
        /// <summary>
        /// The file, filter, custom data, source image size and resolutions are get-only. Only the
        /// crop rectangle Width, Height, Left and Top can be changed.
        /// </summary>
        string FileName { get; }
        int FilterID { get; }
        int CustomData { get; }
        int ImageWidth { get; }
        int ImageHeight { get; }
        int DpiX { get; }
        int DpiY { get; }
        int Width { get; set; }
        int Height { get; set; }
        int Left { get; set; }
        int Top { get; set; }
    }

    public interface IStructImportResampleOptions
    {
        string FileName { get; }
        int FilterID { get; }
        int CustomData { get; }
        /// <summary>
        /// Unlike the crop options, these let both DpiX and DpiY be set along with Width and
        /// Height, and they expose no source image size.
        /// </summary>
        int Width { get; set; }
        int Height { get; set; }
        int DpiX { get; set; }
        int DpiY { get; set; }
    }

    public interface IVGStructOpenOptions
    {
        /// <summary>
        /// CodePage can be set, but ColorConversionOptions is get-only and cannot be replaced.
        /// </summary>
        int CodePage { get; set; }
        IVGStructColorConversionOptions ColorConversionOptions { get; }
    }

    public interface IVGStructPasteOptions
    {
        IVGStructColorConversionOptions ColorConversionOptions { get; }
    }

    /// <summary>
    /// These memberless types appear only as parameter and return types in the interfaces above.
    /// </summary>
    public interface IVGApplication { }

    public interface IVGShape { }

    public interface IVGTextRange { }

    public interface IVGTextFrame { }

    public interface IVGTextTabPosition { }

    public interface IVGStructColorConversionOptions { }

    /// <summary>
    /// This enum is separate from QuasaVia's enum of the same name, so a value of one cannot be
    /// passed as the other without a cast.
    /// </summary>
    public enum cdrTextTabAlignment { cdrTextTabLeft }

    /// <summary>
    /// With no members, the only values are the default 0 or cast integers.
    /// </summary>
    public enum cdrTexturePropertyType { }
}
