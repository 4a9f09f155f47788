/*
 * Declares the list control's dispatch interface: three methods the host calls, each sent through
 * IDispatch by its DispId, with no managed bodies.
 */
namespace NEWEXLib {
    
    
    /// <summary>
    /// Callers bind by DispId through IDispatch, so the GUID and each DispId must match the
    /// control's type library, while member order does not matter.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("05B9F8C9-05D2-11D1-A081-444553540000")]
    public interface _DExplorerList
    {
        
        /// <summary>
        /// Uses DispId 11, the same number as the tree's FolderClick. DispIds belong to one
        /// interface, so the two do not clash.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RefreshList(bool bPaint);
        
        /// <summary>
        /// Takes no arguments, so the call carries only DispId 12 and an empty argument list.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateDir();
        
        /// <summary>
        /// Shares DispId -552 with AboutBox on the tree and the drive-picker.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
    }
}
