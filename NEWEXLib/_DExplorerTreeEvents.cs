/*
 * Defines how the tree control raises events: a dispatch interface the control calls by DispId,
 * one delegate per event, and _DExplorerTreeEvents_Event, which presents them as .NET events on
 * ExplorerTreeClass. A handler added to one of those events runs when the control invokes the
 * matching DispId here. The delegates and the event interface are hidden from COM.
 */
namespace NEWEXLib {
    
    
    /// <summary>
    /// OnDirChanged and TreeDataChanged pass no arguments, so a handler learns only that the event
    /// happened.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DExplorerTreeEvents_OnDirChangedEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DExplorerTreeEvents_TreeDataChangedEventHandler();

    /// <summary>
    /// x and y are ints tagged with stdole pixel aliases. The alias records meaning only and leaves
    /// the value unchanged.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DExplorerTreeEvents_MouseDownEventHandler(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DExplorerTreeEvents_MouseUpEventHandler(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// KeyAscii travels by reference, so a value the handler writes back is what the control sees
    /// after the event.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DExplorerTreeEvents_KeyPressEventHandler(ref short KeyAscii);
    
    /// <summary>
    /// ExplorerTreeClass names this interface in ComSourceInterfaces. This GUID and these DispIds
    /// therefore decide which handler runs when the tree raises an event.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("05B9F8C6-05D2-11D1-A081-444553540000")]
    public interface _DExplorerTreeEvents
    {
        
        /// <summary>
        /// DispIds 1 and 2 belong to the control. The mouse and key events below use the negative
        /// numbers that the list's events also use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnDirChanged();
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TreeDataChanged();
        
        /// <summary>
        /// Declared before KeyPress, the reverse of the list's interface. Dispatch goes by DispId,
        /// so the order is free.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-605)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
        
        [System.Runtime.InteropServices.DispIdAttribute(-607)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
        
        [System.Runtime.InteropServices.DispIdAttribute(-603)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
    }
}
namespace NEWEXLib {
    
    
    /// <summary>
    /// The tree's events as .NET events, one for each _DExplorerTreeEvents_... delegate.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface _DExplorerTreeEvents_Event {
        
        /// <summary>
        /// Each event's type must be the matching _DExplorerTreeEvents_ delegate, so that
        /// ExplorerTreeClass's extern events implement these members.
        /// </summary>
        event _DExplorerTreeEvents_OnDirChangedEventHandler OnDirChanged;
        
        event _DExplorerTreeEvents_TreeDataChangedEventHandler TreeDataChanged;
        
        event _DExplorerTreeEvents_MouseDownEventHandler MouseDown;
        
        event _DExplorerTreeEvents_MouseUpEventHandler MouseUp;
        
        /// <summary>
        /// With several subscribers, the by-reference KeyAscii passes along the invocation list.
        /// Each handler sees any change made by the one before, and the last value goes back.
        /// </summary>
        event _DExplorerTreeEvents_KeyPressEventHandler KeyPress;
    }
}
