/*
 * Wraps a COM options object that describes an image being imported and lets .NET code choose the
 * cropped region. Every member is an extern accessor that the runtime routes to the underlying COM
 * object, so no values are stored on the .NET side. The file name, filter, custom data, pixel size
 * and resolution are read-only. Only Width, Height, Left and Top have setters.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace QuasaVia
{
	/// <summary>
	/// TypeLibType value 2 is the FCanCreate flag. ClassInterfaceType.None means callers reach the
	/// members through the implemented interfaces rather than through a generated class interface.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("7162005E-E2D3-6894-439C-2598D1947150")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class StructImportCropOptionsClass : VGCore.IStructImportCropOptions, StructImportCropOptions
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

		[DispId(1610743811)]
		public virtual extern int ImageWidth
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1610743812)]
		public virtual extern int ImageHeight
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1610743813)]
		public virtual extern int DpiX
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1610743814)]
		public virtual extern int DpiY
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		/// <summary>
		/// Read-write properties advance the DispId by two and read-only ones by one. The numbers
		/// must keep matching the type library.
		/// </summary>
		[DispId(1610743815)]
		public virtual extern int Width
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1610743817)]
		public virtual extern int Height
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1610743819)]
		public virtual extern int Left
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(1610743821)]
		public virtual extern int Top
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}
	}
}
