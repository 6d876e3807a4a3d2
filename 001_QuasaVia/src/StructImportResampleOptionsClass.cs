/*
 * Wraps the resample options object using the same pattern as the crop options. File name, filter
 * ID and custom data are read-only, while Width, Height, DpiX and DpiY can be set, and each access
 * goes straight to the COM object.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace QuasaVia
{
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("71620061-E2D3-6894-439C-2598D1947150")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class StructImportResampleOptionsClass : VGCore.IStructImportResampleOptions, StructImportResampleOptions
	{
		[DispId(1610743808)]
		public virtual extern string FileName
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(1610743809)]
		public virtual extern int FilterID
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1610743810)]
		public virtual extern int CustomData
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		/// <summary>
		/// Here Width comes right after CustomData, so its DispId differs from Width in the crop
		/// class. DispIds belong to each interface and must match its type library. Unlike the crop
		/// options, DpiX and DpiY are writable here.
		/// </summary>
		[DispId(1610743811)]
		public virtual extern int Width
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1610743813)]
		public virtual extern int Height
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1610743815)]
		public virtual extern int DpiX
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1610743817)]
		public virtual extern int DpiY
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}
	}
}
