/*
 * Declares COM-imported classes that stand for the editor's text collections (columns, frames,
 * lines, paragraphs, ranges, tab stops, words) and its texture fill properties. Each class carries
 * a CLSID in its Guid attribute, so creating or receiving one yields a runtime-callable wrapper,
 * and the CLR forwards every extern member to the underlying COM object. Each class lists an
 * IDraw-prefixed interface, a same-named interface and a VGCore interface. Most VGCore members are
 * explicit implementations, so which members a caller reaches depends on the interface reference
 * it holds. The classes declare no fields, so all state stays in the editor, and a caller
 * typically walks from a collection to a text range and works on that range.
 */
namespace QuasaVia
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The class TextColumnsClass.
    /// Implements the interface <see cref="QuasaVia.TextColumns" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextColumns" />
    [Guid("7162006E-E2D3-6894-439C-2598D1947150")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class TextColumnsClass : IDrawTextColumns, TextColumns, VGCore.IVGTextColumns, IEnumerable
    {
        /// <summary>
        /// Gets the enumerator.
        /// </summary>
        /// <returns>System.Collections.IEnumerator.</returns>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Explicit implementation reached only through a VGCore.IVGTextColumns reference; it uses
        /// the same EnumeratorToEnumVariantMarshaler as the public GetEnumerator, so foreach over
        /// either view gets an IEnumerator adapted from the COM enumeration object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator VGCore.IVGTextColumns.GetEnumerator();

        /// <summary>
        /// The get item.
        /// Gets VGCore.IVGTextRange[].
        /// </summary>
        /// <value>The item.</value>
        extern VGCore.IVGTextRange VGCore.IVGTextColumns.this[[In] int Index, [In] int Count = 1]
        {
            // The indexer has only a getter, so it is read-only; leaving out Count passes 1 to the
            // editor, and the returned pointer is wrapped as a VGCore.IVGTextRange interface
            // rather than a column type.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The get count.
        /// Gets System.Int32.
        /// </summary>
        /// <value>The count.</value>
        extern int VGCore.IVGTextColumns.Count
        {
            // Read-only and declared with no backing field, so every read asks the editor again
            // and reflects the text as it is at that moment.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The get all.
        /// Gets VGCore.IVGTextRange.
        /// </summary>
        /// <value>All.</value>
        extern VGCore.IVGTextRange VGCore.IVGTextColumns.All
        {
            // Returns one VGCore.IVGTextRange for the whole collection, so code that needs every
            // column at once can work on this range instead of looping over the indexer.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The get first.
        /// Gets VGCore.IVGTextRange.
        /// </summary>
        /// <value>First.</value>
        extern VGCore.IVGTextRange VGCore.IVGTextColumns.First
        {
            // Like All, First yields a text range, not a column object, so formatting the first
            // column is done through the range it returns.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The get last.
        /// Gets VGCore.IVGTextRange.
        /// </summary>
        /// <value>Last.</value>
        extern VGCore.IVGTextRange VGCore.IVGTextColumns.Last
        {
            // Mirrors First for the other end of the collection; the getter returns a
            // VGCore.IVGTextRange marshaled as an interface pointer.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

    /// <summary>
    /// The class TextFramesClass.
    /// Implements the interface <see cref="QuasaVia.TextFrames" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextFrames" />
    [Guid("71620070-E2D3-6894-439C-2598D1947150")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class TextFramesClass : IDrawTextFrames, TextFrames, VGCore.IVGTextFrames, IEnumerable
    {
        /// <summary>
        /// Gets the enumerator.
        /// </summary>
        /// <returns>System.Collections.IEnumerator.</returns>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// The get range.
        /// Gets QuasaVia.TextRange[].
        /// </summary>
        /// <param name="Index">The index.</param>
        /// <param name="Count">The count.</param>
        /// <returns>QuasaVia.TextRange.</returns>
        [DispId(0x60030003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRange get_Range([In] int Index, [In] int Count = 1);

        /// <summary>
        /// Explicit VGCore enumerator for frames, marshaled the same way as the public
        /// GetEnumerator above, so both views enumerate through an adapted COM enumeration object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator VGCore.IVGTextFrames.GetEnumerator();

        /// <summary>
        /// The get item.
        /// Gets VGCore.IVGTextFrame[].
        /// </summary>
        /// <param name="Index">The index.</param>
        /// <returns>VGCore.IVGTextFrame.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern VGCore.IVGTextFrame VGCore.IVGTextFrames.get_Item([In] int Index);

        /// <summary>
        /// The get count.
        /// Gets System.Int32.
        /// </summary>
        /// <value>The count.</value>
        extern int VGCore.IVGTextFrames.Count
        {
            // Frame count read from the editor on each access; nothing is cached in this wrapper
            // class.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The get range.
        /// Gets VGCore.IVGTextRange[].
        /// </summary>
        /// <param name="Index">The index.</param>
        /// <param name="Count">The count.</param>
        /// <returns>VGCore.IVGTextRange.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern VGCore.IVGTextRange VGCore.IVGTextFrames.get_Range([In] int Index, [In] int Count = 1);

        /// <summary>
        /// The get all.
        /// Gets VGCore.IVGTextRange.
        /// </summary>
        /// <value>All.</value>
        extern VGCore.IVGTextRange VGCore.IVGTextFrames.All
        {
            // Unlike First and Last below, which return frame objects, All returns a single
            // VGCore.IVGTextRange covering the collection, so callers get text rather than frames
            // here.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The get first.
        /// Gets VGCore.IVGTextFrame.
        /// </summary>
        /// <value>First.</value>
        extern VGCore.IVGTextFrame VGCore.IVGTextFrames.First
        {
            // Returns a VGCore.IVGTextFrame, the same element type that get_Item returns, so the
            // result can be used wherever an indexed frame is expected.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The get last.
        /// Gets VGCore.IVGTextFrame.
        /// </summary>
        /// <value>Last.</value>
        extern VGCore.IVGTextFrame VGCore.IVGTextFrames.Last
        {
            // Counterpart of First at the far end of the collection, returned as a frame interface
            // pointer.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

    /// <summary>
    /// The class TextLinesClass.
    /// Implements the interface <see cref="QuasaVia.TextLines" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextLines" />
    [Guid("71620071-E2D3-6894-439C-2598D1947150")]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextLinesClass : IDrawTextLines, TextLines, VGCore.IVGTextLines, IEnumerable
    {
        /// <summary>
        /// Gets the enumerator.
        /// </summary>
        /// <returns>System.Collections.IEnumerator.</returns>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Explicit VGCore enumerator for text lines; the attribute order differs from the other
        /// classes but has no effect on marshaling.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern IEnumerator VGCore.IVGTextLines.GetEnumerator();

        /// <summary>
        /// Read-only indexer reachable only through VGCore.IVGTextLines; Count defaults to 1, and a
        /// larger Count asks the editor for a range spanning more lines from Index.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextLines.this[[In] int Index, [In] int Count = 1]
        {
            // The result is marshaled as an interface pointer to a text range, not a line object,
            // so per-line work continues on that range.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Line count, seen only through a VGCore.IVGTextLines reference because the member is
        /// implemented explicitly.
        /// </summary>
        extern int VGCore.IVGTextLines.Count
        {
            // Each read is a call into the editor, so the value can change between reads if the
            // text is edited.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Whole-collection range for the lines, reachable only through the VGCore interface.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextLines.All
        {
            // Marshaled as a VGCore.IVGTextRange interface pointer, the same element type the
            // indexer returns.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Range at the start of the line collection, declared with a getter only.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextLines.First
        {
            // The getter returns an interface-marshaled text range, in the same form as All and
            // Last.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Range at the end of the line collection, reached through the VGCore interface only.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextLines.Last
        {
            // Marshaled as an interface pointer to a VGCore.IVGTextRange.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

    /// <summary>
    /// The class TextParagraphsClass.
    /// Implements the interface <see cref="QuasaVia.TextParagraphs" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextParagraphs" />
    [Guid("71620072-E2D3-6894-439C-2598D1947150")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class TextParagraphsClass : IDrawTextParagraphs, TextParagraphs, VGCore.IVGTextParagraphs, IEnumerable
    {
        /// <summary>
        /// Gets the enumerator.
        /// </summary>
        /// <returns>System.Collections.IEnumerator.</returns>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Explicit VGCore enumerator for paragraphs, using the same custom marshaler as the public
        /// enumerator of this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator VGCore.IVGTextParagraphs.GetEnumerator();

        /// <summary>
        /// Read-only paragraph indexer; omitting Count passes 1, and the editor returns a text
        /// range starting at the paragraph given by Index.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextParagraphs.this[[In] int Index, [In] int Count = 1]
        {
            // Interface marshaling wraps the returned pointer as a VGCore.IVGTextRange; the
            // attribute order has no effect.
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Paragraph count, available only through a VGCore.IVGTextParagraphs reference.
        /// </summary>
        extern int VGCore.IVGTextParagraphs.Count
        {
            // Read from the editor on every access, with no managed copy kept.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Returns one range covering every paragraph in the collection, handy for applying a
        /// single change to all of them.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextParagraphs.All
        {
            // Marshaled as an interface pointer to a text range.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Range for the paragraph at the start of the collection, exposed with a getter only.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextParagraphs.First
        {
            // Returned as an interface-marshaled VGCore.IVGTextRange.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Range for the paragraph at the end of the collection, with the same shape as First.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextParagraphs.Last
        {
            // Marshaled as an interface pointer to a text range.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

    /// <summary>
    /// The class TextRangesClass.
    /// Implements the interface <see cref="QuasaVia.TextRanges" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextRanges" />
    [Guid("7162009E-E2D3-6894-439C-2598D1947150")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class TextRangesClass : IDrawTextRanges, TextRanges, VGCore.IVGTextRanges, IEnumerable
    {
        /// <summary>
        /// Gets the enumerator.
        /// </summary>
        /// <returns>System.Collections.IEnumerator.</returns>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// The reverse.
        /// Gets QuasaVia.TextRanges.
        /// </summary>
        /// <returns>QuasaVia.TextRanges.</returns>
        [DispId(0x60030005)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextRanges Reverse();

        /// <summary>
        /// Explicit VGCore enumerator over the ranges; both this and the public GetEnumerator
        /// convert the COM enumeration through EnumeratorToEnumVariantMarshaler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator VGCore.IVGTextRanges.GetEnumerator();

        /// <summary>
        /// The get item.
        /// Gets VGCore.IVGTextRange[].
        /// </summary>
        /// <value>The item.</value>
        extern VGCore.IVGTextRange VGCore.IVGTextRanges.this[[In] int Index]
        {
            // This indexer takes only Index, with no Count, so each lookup returns exactly one
            // stored range rather than a span built from several.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The get count.
        /// Gets System.Int32.
        /// </summary>
        /// <value>The count.</value>
        extern int VGCore.IVGTextRanges.Count
        {
            // Number of ranges in the collection, read live from the editor.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The get first.
        /// Gets VGCore.IVGTextRange.
        /// </summary>
        /// <value>First.</value>
        extern VGCore.IVGTextRange VGCore.IVGTextRanges.First
        {
            // Range at the front of the collection, returned as a VGCore.IVGTextRange.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The get last.
        /// Gets VGCore.IVGTextRange.
        /// </summary>
        /// <value>Last.</value>
        extern VGCore.IVGTextRange VGCore.IVGTextRanges.Last
        {
            // Range at the back of the collection; combined with Reverse, callers can walk the
            // ranges from either end.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The reverse.
        /// Gets VGCore.IVGTextRanges.
        /// </summary>
        /// <returns>VGCore.IVGTextRanges.</returns>
        /// <seealso cref="VGCore.IVGTextRanges" />
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern VGCore.IVGTextRanges VGCore.IVGTextRanges.Reverse();
    }

    /// <summary>
    /// The class TextTabPositionsClass.
    /// Implements the interface <see cref="QuasaVia.TextTabPositions" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextTabPositions" />
    [Guid("7162008F-E2D3-6894-439C-2598D1947150")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class TextTabPositionsClass : IDrawTextTabPositions, TextTabPositions, VGCore.IVGTextTabPositions, IEnumerable
    {
        /// <summary>
        /// Gets the enumerator.
        /// </summary>
        /// <returns>System.Collections.IEnumerator.</returns>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// The clear.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030007)]
        public virtual extern void Clear();

        /// <summary>
        /// The add.
        /// Gets QuasaVia.TextTabPosition.
        /// </summary>
        /// <returns>QuasaVia.TextTabPosition.</returns>
        /// <param name="Position">The position.</param>
        /// <param name="Alignment">The alignment.</param>
        /// <param name="Leadered">The leadered.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextTabPosition Add([In] double Position, [In] cdrTextTabAlignment Alignment = cdrTextTabAlignment.cdrTextTabLeft, [In] bool Leadered = false);

        /// <summary>
        /// The add every.
        /// </summary>
        /// <param name="Position">The position.</param>
        /// <param name="Alignment">The alignment.</param>
        /// <param name="Leadered">The leadered.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030009)]
        public virtual extern void AddEvery([In] double Position, [In] cdrTextTabAlignment Alignment = cdrTextTabAlignment.cdrTextTabLeft, [In] bool Leadered = false);

        /// <summary>
        /// The get item.
        /// Gets VGCore.IVGTextTabPosition[].
        /// </summary>
        /// <value>The item.</value>
        extern VGCore.IVGTextTabPosition VGCore.IVGTextTabPositions.this[[In] int Index]
        {
            // Read-only indexer that takes just Index and returns one tab stop as a
            // VGCore.IVGTextTabPosition interface pointer.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The get count.
        /// Gets System.Int32.
        /// </summary>
        /// <value>The count.</value>
        extern int VGCore.IVGTextTabPositions.Count
        {
            // Number of tab stops, read from the editor each time, so it reflects any earlier
            // Clear, Add or AddEvery calls.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Explicit VGCore enumerator for tab stops, marshaled the same way as the public one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator VGCore.IVGTextTabPositions.GetEnumerator();

        /// <summary>
        /// The get leader spacing.
        /// Gets System.Int32.
        /// </summary>
        /// <value>The leader spacing.</value>
        extern int VGCore.IVGTextTabPositions.LeaderSpacing
        {
            // Getter of the leader spacing, a read and write property held by the editor and
            // reachable only through VGCore.IVGTextTabPositions.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // The setter passes the new integer straight to the editor; the wrapper does no range
            // check, so out-of-range values are for the editor to accept or reject.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// The get leader character.
        /// Gets System.String.
        /// </summary>
        /// <value>The leader character.</value>
        extern string VGCore.IVGTextTabPositions.LeaderCharacter
        {
            // The leader character comes back as a COM BSTR, which the marshaler converts into a
            // managed string.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // Marshals the assigned string as a BSTR; the wrapper does not check its length, so
            // any handling of multi-character values is up to the editor.
            [param: MarshalAs(UnmanagedType.BStr)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Explicit VGCore Clear, separate from the public Clear that carries a DispId, but both
        /// are forwarded to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void VGCore.IVGTextTabPositions.Clear();

        /// <summary>
        /// Public overload that differs from the QuasaVia Add only in the enum type of Alignment;
        /// passing a VGCore.cdrTextTabAlignment value selects this one, and it returns a
        /// VGCore.IVGTextTabPosition.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern VGCore.IVGTextTabPosition Add([In] double Position, [In] VGCore.cdrTextTabAlignment Alignment = VGCore.cdrTextTabAlignment.cdrTextTabLeft, [In] bool Leadered = false);

        /// <summary>
        /// VGCore-typed counterpart of AddEvery; the defaults match the other overload, left
        /// alignment and no leader.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddEvery([In] double Position, [In] VGCore.cdrTextTabAlignment Alignment = VGCore.cdrTextTabAlignment.cdrTextTabLeft, [In] bool Leadered = false);
    }

    /// <summary>
    /// The class TextWordsClass.
    /// Implements the interface <see cref="QuasaVia.TextWords" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextWords" />
    [Guid("71620077-E2D3-6894-439C-2598D1947150")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class TextWordsClass : IDrawTextWords, TextWords, VGCore.IVGTextWords, IEnumerable
    {
        /// <summary>
        /// Gets the enumerator.
        /// </summary>
        /// <returns>System.Collections.IEnumerator.</returns>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Explicit VGCore enumerator for words, using the same custom marshaler as the public
        /// GetEnumerator.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern IEnumerator VGCore.IVGTextWords.GetEnumerator();

        /// <summary>
        /// Read-only word indexer; Count defaults to 1, and a larger value requests a range
        /// spanning several words starting at Index.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextWords.this[[In] int Index, [In] int Count = 1]
        {
            // The editor's result is wrapped as a VGCore.IVGTextRange interface, so word-level
            // edits continue on that range.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Word count, reachable only through a VGCore.IVGTextWords reference.
        /// </summary>
        extern int VGCore.IVGTextWords.Count
        {
            // Fetched from the editor on each read, with no cached copy.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Single range covering all the words in the collection.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextWords.All
        {
            // Marshaled as an interface pointer to a text range.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Range for the word at the start of the collection.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextWords.First
        {
            // Returned as an interface-marshaled VGCore.IVGTextRange.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Range for the word at the end of the collection, with the same shape as First.
        /// </summary>
        extern VGCore.IVGTextRange VGCore.IVGTextWords.Last
        {
            // Marshaled as an interface pointer to a text range.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

    /// <summary>
    /// The class TextureFillPropertiesClass.
    /// Implements the interface <see cref="QuasaVia.TextureFillProperties" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextureFillProperties" />
    [Guid("71620075-E2D3-6894-439C-2598D1947150")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    public class TextureFillPropertiesClass : IDrawTextureFillProperties, TextureFillProperties, VGCore.IVGTextureFillProperties, IEnumerable
    {
        /// <summary>
        /// Gets the enumerator.
        /// </summary>
        /// <returns>System.Collections.IEnumerator.</returns>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        /// <summary>
        /// Number of texture fill properties, exposed only through the VGCore interface.
        /// </summary>
        extern int VGCore.IVGTextureFillProperties.Count
        {
            // Read live from the editor on every access.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The key is marshaled as a VARIANT, so one indexer accepts either a numeric position or a
        /// property name; which kinds the editor accepts is decided on its side.
        /// </summary>
        extern VGCore.IVGTextureFillProperty VGCore.IVGTextureFillProperties.this[[In, MarshalAs(UnmanagedType.Struct)] object IndexOrName]
        {
            // Returns the matching property wrapped as a VGCore.IVGTextureFillProperty interface.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Explicit VGCore enumerator over the fill properties, adapted from the COM enumeration
        /// object by the custom marshaler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator VGCore.IVGTextureFillProperties.GetEnumerator();
    }

    /// <summary>
    /// The class TextureFillPropertyClass.
    /// Implements the interface <see cref="QuasaVia.TextureFillProperty" />.
    /// </summary>
    /// <seealso cref="QuasaVia.TextureFillProperty" />
    [Guid("71620076-E2D3-6894-439C-2598D1947150")]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Value")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class TextureFillPropertyClass : IDrawTextureFillProperty, TextureFillProperty, VGCore.IVGTextureFillProperty
    {
        /// <summary>
        /// Property name, returned by the editor as a BSTR and converted to a managed string;
        /// read-only.
        /// </summary>
        extern string VGCore.IVGTextureFillProperty.Name
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// The property's type as a VGCore.cdrTexturePropertyType value; read it before Value to
        /// know what kind of object Value holds.
        /// </summary>
        extern VGCore.cdrTexturePropertyType VGCore.IVGTextureFillProperty.Type
        {
            // Enum getter with no special marshaling, because the enum passes as its underlying
            // integer.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// DefaultMember("Value") on the class makes this the default member for late-bound
        /// callers, so a bare property reference reads or writes Value.
        /// </summary>
        extern object VGCore.IVGTextureFillProperty.Value
        {
            // The getter marshals a VARIANT into a managed object, and its runtime type depends on
            // the property's Type.
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // The setter marshals the assigned object back into a VARIANT; the wrapper does no
            // type check, so a mismatched value is accepted or rejected by the editor.
            [param: In, MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
    }
}
