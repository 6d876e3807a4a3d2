/*
 * Wraps the open-document options object. Both members are explicit implementations of
 * VGCore.IVGStructOpenOptions, so code can reach them only through a reference of that interface
 * type.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuasaVia
{
	[ComImport,
	 Guid("716200AD-E2D3-6894-439C-2598D1947150"),
	 ClassInterface(ClassInterfaceType.None),
	 TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class StructOpenOptionsClass : IDrawStructOpenOptions, StructOpenOptions, VGCore.IVGStructOpenOptions
	{
		extern int VGCore.IVGStructOpenOptions.CodePage { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

		/// <summary>
		/// There is no setter, so .NET code can fetch the colour conversion object but cannot
		/// replace it.
		/// </summary>
		extern VGCore.IVGStructColorConversionOptions VGCore.IVGStructOpenOptions.ColorConversionOptions { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
}
