#pragma warning disable 1591

namespace QuasaVia {
    
    
    /// <SUMMARY>
    /// Class CloneLinkClass supported by QuasaVia(R) version 16.0
    /// </SUMMARY>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("71620007-E2D3-6894-439C-2598D1947150")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class CloneLinkClass : IDrawCloneLink, CloneLink, VGCore.IVGCloneLink {
        
        /// <summary>
        /// SupportByVersion QuasaVia 16, DISPID 1610743821
        /// Member of QuasaVia.CloneLink
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RestoreAllLinks();
        
        /// <summary>
        /// Hands back the application object as a COM interface pointer, wrapped by the runtime.
        /// There is no managed field behind it, so each read goes to the COM object.
        /// </summary>
        extern VGCore.IVGApplication VGCore.IVGCloneLink.Application {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Hands back a shape as a VGCore.IVGShape interface. It is marshaled the same way as
        /// Application.
        /// </summary>
        extern VGCore.IVGShape VGCore.IVGCloneLink.Parent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// CloneParent is the second shape on this link. Which of the two is the original and which
        /// is the clone is decided by the COM object, not by anything shown here.
        /// </summary>
        extern VGCore.IVGShape VGCore.IVGCloneLink.CloneParent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// A link flag that can be read and written. The InAttribute on the setter marks the value
        /// as passed in only.
        /// </summary>
        extern bool VGCore.IVGCloneLink.FillLinked {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Follows the same pattern as FillLinked; any change takes effect in the COM object at
        /// once.
        /// </summary>
        extern bool VGCore.IVGCloneLink.OutlineLinked {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Follows the same extern get and set pattern as the other link flags.
        /// </summary>
        extern bool VGCore.IVGCloneLink.ShapeLinked {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Follows the same extern get and set pattern as the other link flags.
        /// </summary>
        extern bool VGCore.IVGCloneLink.TransformLinked {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// The last of the five link flags; it is declared the same way as the others.
        /// </summary>
        extern bool VGCore.IVGCloneLink.BitmapColorMaskLinked {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// This explicit member is separate from the public RestoreAllLinks above. Both are extern,
        /// so the runtime resolves each one to the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void VGCore.IVGCloneLink.RestoreAllLinks();
    }
}
