/*
 * Wraps the paste options object. Its only member, the colour conversion options, is read-only and
 * explicitly implemented, so code can reach it only through a VGCore.IVGStructPasteOptions
 * reference.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
	[ComImport,
	 Guid("716200AF-E2D3-6894-439C-2598D1947150"),
	 ClassInterface(ClassInterfaceType.None),
	 TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class StructPasteOptionsClass : IDrawStructPasteOptions, StructPasteOptions, VGCore.IVGStructPasteOptions
	{
		extern VGCore.IVGStructColorConversionOptions VGCore.IVGStructPasteOptions.ColorConversionOptions { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
}
