/*
 * Declares the tree control's dispatch interface: four methods sent through IDispatch by DispId,
 * with no managed bodies. ExplorerTreeClass implements it with extern methods that carry the same
 * numbers.
 */
namespace NEWEXLib {
    
    
    /// <summary>
    /// Calls bind by DispId through IDispatch, so the GUID and the DispIds 11, 12, 13 and -552 must
    /// match the control. They must also match ExplorerTreeClass, which repeats them.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("05B9F8C5-05D2-11D1-A081-444553540000")]
    public interface _DExplorerTree
    {
        
        /// <summary>
        /// szFolder goes across as a BSTR. The method returns nothing, so the call gives no result
        /// back to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FolderClick([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szFolder);
        
        /// <summary>
        /// bPaint is the only argument and crosses as a COM Boolean.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RefreshTree(bool bPaint);
        
        /// <summary>
        /// Oldname and Newname are BSTRs and Data is a 32-bit integer. These are the same three
        /// types that the list's DirRenamed event hands out.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RenameViewItem([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Oldname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Newname, int Data);
        
        /// <summary>
        /// -552 is in the negative DispId range kept for standard members, apart from the control's
        /// own numbers 11 to 13.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
    }
}
