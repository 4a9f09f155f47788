/*
 * Wraps the tree control as a creatable COM class whose methods and events have no managed bodies.
 * Each call goes out by DispId to the control, and each event comes back through
 * _DExplorerTreeEvents into the .NET events of _DExplorerTreeEvents_Event. The class repeats the
 * members of _DExplorerTree with the same DispIds, so a call through either the class or that
 * interface reaches the same control member.
 */
namespace NEWEXLib {
    
    
    /// <summary>
    /// The runtime creates this coclass from its GUID, and the COM object supplies the extern
    /// method bodies. ClassInterfaceType.None adds no class interface beyond the listed ones. The
    /// source string lists the event interfaces, each ended by a null, and a second null ends the
    /// list.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("05B9F8C7-05D2-11D1-A081-444553540000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FControl | System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("NEWEXLib._DExplorerTreeEvents\0\0")]
    public class ExplorerTreeClass : _DExplorerTree, ExplorerTree, _DExplorerTreeEvents_Event {
        /// <summary>
        /// szFolder is marshaled as a BSTR, and a null string goes across as a null BSTR rather
        /// than an empty one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        public virtual extern void FolderClick([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szFolder);

        /// <summary>
        /// This DispId must stay equal to the one on _DExplorerTree.RefreshTree, or the class and
        /// the interface would invoke different members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        public virtual extern void RefreshTree(bool bPaint);

        /// <summary>
        /// Takes the same three arguments, in the same order and types, as the list's DirRenamed
        /// event, so values from that event can be passed on unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        public virtual extern void RenameViewItem([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Oldname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Newname, int Data);

        /// <summary>
        /// -552 lies in the negative range kept for standard members, apart from the control's own
        /// numbers 11 to 13.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        public virtual extern void AboutBox();

        /// <summary>
        /// Each extern event has no managed add or remove body. The runtime links subscriptions to
        /// the event source named in ComSourceInterfaces, and each name and delegate type must
        /// match _DExplorerTreeEvents_Event for the class to implement it.
        /// </summary>
        public virtual extern event _DExplorerTreeEvents_OnDirChangedEventHandler OnDirChanged;

        public virtual extern event _DExplorerTreeEvents_TreeDataChangedEventHandler TreeDataChanged;

        public virtual extern event _DExplorerTreeEvents_MouseDownEventHandler MouseDown;

        public virtual extern event _DExplorerTreeEvents_MouseUpEventHandler MouseUp;

        /// <summary>
        /// The key code travels by reference, so a change a handler makes to it goes back to the
        /// control.
        /// </summary>
        public virtual extern event _DExplorerTreeEvents_KeyPressEventHandler KeyPress;
    }
}
