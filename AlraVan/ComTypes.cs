/*
 * Declares managed views of a set of COM controls: a radio button group, a slider, a push button,
 * a text button and a label. With these views, .NET code can create the controls, call their
 * properties by dispatch id and receive their events. None of the members runs managed code.
 * Extern members on the two classes and members of the dispatch interfaces are handed to the COM
 * object, which finds each member by its DispId. Events go the other way: a control calls the
 * methods of its source interface on a sink, and each _Event interface exposes those methods as
 * .NET events whose add and remove the runtime sends to the event provider type it names. Each
 * coclass interface carries the IID of its hidden dispatch interface and names its creatable class
 * through CoClass. Every DispId and GUID has to match the COM component, or that member or type no
 * longer binds.
 */
namespace AlraVan {
    
    
    /// <summary>
    /// Creatable COM control class for a radio button group. ClassInterfaceType.None means no
    /// class interface is generated, so callers reach the members only through the listed
    /// interfaces. The source interface string is a list of names separated by nulls and ended by
    /// a double null, so keep the trailing "\0\0" when renaming or adding an event interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AlraVan._DMMJBRadBtnEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FControl | System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("6B58B5E0-7405-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class QUABEVORadBtnClass : _DMMJBRadBtn, QUABEVORadBtn, _DMMJBRadBtnEvents_Event {
        
        /// <summary>
        /// Number of buttons in the group and the button that is checked; DispIds 1 and 2, as on
        /// _DMMJBRadBtn.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern short NumBtns { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// Unlike the members that follow, this is a plain property with no button index, so it
        /// reads or writes one value for the whole group under DispId 2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern short CheckButton { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// A get_X and set_X pair that share one DispId form a single property indexed by nCurrBtn.
        /// For example, get_Bottom(2) asks the control for DispId 3 with argument 2 and returns an
        /// int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern int get_Bottom(short nCurrBtn);
        
        /// <summary>
        /// The index comes first and the new value last in p1, so set_Bottom(0, 40) writes 40 for
        /// index 0 under the same DispId 3 that get_Bottom reads.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern void set_Bottom(short nCurrBtn, int p1);
        
        /// <summary>
        /// The class declares this event because it implements _DMMJBRadBtnEvents_Event. Adding or
        /// removing a handler goes through _DMMJBRadBtnEvents_EventProvider, and the handler's int
        /// result has the same type as the return of _DMMJBRadBtnEvents.LBClick.
        /// </summary>
        public virtual extern event _DMMJBRadBtnEvents_LBClickEventHandler LBClick;
        
        /// <summary>
        /// Left, Right, Top and Bottom all take the button index, so each index has its own four
        /// int edges under DispIds 4, 6, 7 and 3.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern int get_Left(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern void set_Left(short nCurrBtn, int p1);
        
        /// <summary>
        /// The per-button ResID is an int, the same width as the ResID argument of
        /// _DMMJBRadBtnEvents.LBClick.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern int get_ResID(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern void set_ResID(short nCurrBtn, int p1);
        
        /// <summary>
        /// Right uses DispId 6 and Top uses DispId 7, and each follows the same index-first,
        /// value-last pattern as Bottom.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern int get_Right(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern void set_Right(short nCurrBtn, int p1);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern int get_Top(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern void set_Top(short nCurrBtn, int p1);
        
        /// <summary>
        /// MarshalAs(IDispatch) makes the runtime return the control's dispatch pointer wrapped as
        /// an object. Callers cast or late-bind the result, and anything passed back must be
        /// marshallable as IDispatch.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern object get_DefaultBitmap(short nCurrBtn);
        
        /// <summary>
        /// p1 carries the same IDispatch marshalling as the getter's return, so the value written
        /// here and the one read through DispId 8 have one form.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern void set_DefaultBitmap(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object p1);
        
        /// <summary>
        /// The Pushed, Set and Disabled bitmaps repeat the DefaultBitmap pattern under DispIds 9,
        /// 10 and 11. Each one is per button and passed as IDispatch.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern object get_PushedBitmap(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern void set_PushedBitmap(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object p1);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern object get_SetBitmap(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern void set_SetBitmap(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object p1);
        
        /// <summary>
        /// The getter and setter of DispId 11 must keep the same index type, short, as the rest of
        /// the group's per-button members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern object get_DisabledBitmap(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern void set_DisabledBitmap(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object p1);
        
        /// <summary>
        /// The text comes back as a BSTR that the runtime turns into a managed string for the
        /// button at nCurrBtn.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern string get_ToolTipText(short nCurrBtn);
        
        /// <summary>
        /// The runtime passes the string as a BSTR for the duration of the call, with the index
        /// first and the text last, under DispId 12.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern void set_ToolTipText(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);
    }
    
    /// <summary>
    /// Creatable slider control class. It raises its events through _DMMJBSliderEvents, named in
    /// the double-null-terminated source list.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AlraVan._DMMJBSliderEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FControl | System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("23AA6EBC-86AA-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class QUABEVOSliderClass : _DMMJBSlider, QUABEVOSlider, _DMMJBSliderEvents_Event {
        
        /// <summary>
        /// The four slider events come from _DMMJBSliderEvents_Event, and each handler receives an
        /// nResID and a level as shorts.
        /// </summary>
        public virtual extern event _DMMJBSliderEvents_MouseMoveEventHandler MouseMove;
        
        public virtual extern event _DMMJBSliderEvents_MouseUpEventHandler MouseUp;
        
        public virtual extern event _DMMJBSliderEvents_MouseDownEventHandler MouseDown;
        
        /// <summary>
        /// ClickLevel is raised by the control's call to DispId 1 on the sink. The mouse events use
        /// the negative ids declared on _DMMJBSliderEvents.
        /// </summary>
        public virtual extern event _DMMJBSliderEvents_ClickLevelEventHandler ClickLevel;
        
        /// <summary>
        /// This property is indexed by an int named width rather than by a button number. get_ and
        /// set_KnobDimension share DispId 13, and the setter's p1 is the value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern int get_KnobDimension(int width);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern void set_KnobDimension(int width, int p1);
        
        /// <summary>
        /// The index here is nMinPos and the DispId is 14. As with every indexed property in these
        /// types, the setter takes the index first and the value in p1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern int get_SlideExtent(int nMinPos);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern void set_SlideExtent(int nMinPos, int p1);
        
        /// <summary>
        /// -552 is the standard OLE DISPID_ABOUTBOX, the id a container uses to ask a control for
        /// its About box. It takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
    }
    
    /// <summary>
    ///_DMMJBPushBtnEvents Interface
    ///</summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("6B58B5DB-7405-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _DMMJBPushBtnEvents {
        
        /// <summary>
        /// The control fires an event by calling a method of this interface on the sink by DispId.
        /// Id 1 reaches LBClick and id 2 reaches LBClickWithStateInfo, so renumbering either one
        /// sends the call to the other handler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int LBClick(int ResID);
        
        /// <summary>
        /// This event has the same int ResID as LBClick plus a short State. The two are separate
        /// events with separate delegates, so a handler added to one is not called for the other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        int LBClickWithStateInfo(int ResID, short State);
    }
    
    /// <summary>
    ///delegate _DMMJBPushBtnEvents_LBClickEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBPushBtnEvents_LBClickEventHandler(int ResID);
    
    /// <summary>
    ///delegate _DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler(int ResID, short State);
    
    /// <summary>
    ///_DMMJBRadBtnEvents Interface
    ///</summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("6B58B5DF-7405-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _DMMJBRadBtnEvents {
        
        /// <summary>
        /// The radio group passes ResID as an int, while the text button and the label pass a
        /// short, so each delegate must copy its own source method's types.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int LBClick(int ResID);
    }
    
    /// <summary>
    ///delegate _DMMJBRadBtnEvents_LBClickEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBRadBtnEvents_LBClickEventHandler(int ResID);
    
    /// <summary>
    ///_DMMJBSliderEvents Interface
    ///</summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("23AA6EBB-86AA-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _DMMJBSliderEvents {
        
        /// <summary>
        /// ClickLevel is the only slider event with a DispId of its own. The three mouse events
        /// below use stock OLE ids.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int ClickLevel(short nResID, short Level);
        
        /// <summary>
        /// -605 is the standard OLE DISPID_MOUSEDOWN. Here it carries nResID and nLevel, not the
        /// stock button, shift and coordinate arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-605)]
        int MouseDown(short nResID, short nLevel);
        
        /// <summary>
        /// -607 is the standard OLE DISPID_MOUSEUP, with the same two short arguments as MouseDown.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-607)]
        int MouseUp(short nResID, short nLevel);
        
        /// <summary>
        /// -606 is the standard OLE DISPID_MOUSEMOVE. It is declared last although its id lies
        /// between the other two, and that is harmless because dispatch goes by id, not by
        /// position.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-606)]
        int MouseMove(short nResID, short nLevel);
    }
    
    /// <summary>
    ///delegate _DMMJBSliderEvents_ClickLevelEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBSliderEvents_ClickLevelEventHandler(short nResID, short Level);
    
    /// <summary>
    ///delegate _DMMJBSliderEvents_MouseDownEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBSliderEvents_MouseDownEventHandler(short nResID, short nLevel);
    
    /// <summary>
    ///delegate _DMMJBSliderEvents_MouseUpEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBSliderEvents_MouseUpEventHandler(short nResID, short nLevel);
    
    /// <summary>
    ///delegate _DMMJBSliderEvents_MouseMoveEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBSliderEvents_MouseMoveEventHandler(short nResID, short nLevel);
    
    /// <summary>
    ///_DMMJBTextBtnEvents Interface
    ///</summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("C3DB19A5-D5A2-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _DMMJBTextBtnEvents {
        
        /// <summary>
        /// The text button's click passes a short ResID, unlike the int on the radio group and the
        /// push button.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int LBClick(short ResID);
    }
    
    /// <summary>
    ///delegate _DMMJBTextBtnEvents_LBClickEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBTextBtnEvents_LBClickEventHandler(short ResID);
    
    /// <summary>
    ///_DMMJBRadBtn Interface
    ///</summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("6B58B5DE-7405-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _DMMJBRadBtn {
        
        /// <summary>
        /// The group's button count and its checked button; the bottom edge of one button has
        /// DispId 3, before Left.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        short NumBtns { get; set; }
        
        /// <summary>
        /// Same DispId 2 as CheckButton on QUABEVORadBtnClass. A dispatch call uses that id whether
        /// it goes through this interface or through the class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        short CheckButton { get; set; }
        
        /// <summary>
        /// Each member pairs with the member of the same name and DispId on QUABEVORadBtnClass. The
        /// class implements this interface, so both routes reach one dispatch id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        int get_Bottom(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void set_Bottom(short nCurrBtn, int p1);
        
        /// <summary>
        /// Dispatch-only interface for the radio button group. It is hidden, so browsers of the
        /// type library hide it, but it stays callable. PreserveSig keeps every signature exactly
        /// as declared.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        int get_Left(short nCurrBtn);
        
        /// <summary>
        /// The setter for DispId 4 takes the button index first, then the new left edge as an int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void set_Left(short nCurrBtn, int p1);
        
        /// <summary>
        /// ResID is read and written per button under DispId 5, as an int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        int get_ResID(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void set_ResID(short nCurrBtn, int p1);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        int get_Right(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void set_Right(short nCurrBtn, int p1);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        int get_Top(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void set_Top(short nCurrBtn, int p1);
        
        /// <summary>
        /// The IDispatch marshalling on the return must match the class's get_DefaultBitmap, or the
        /// two routes would hand back the bitmap in different forms.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        object get_DefaultBitmap(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void set_DefaultBitmap(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object p1);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        object get_PushedBitmap(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        void set_PushedBitmap(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object p1);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        object get_SetBitmap(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        void set_SetBitmap(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object p1);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        object get_DisabledBitmap(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        void set_DisabledBitmap(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object p1);
        
        /// <summary>
        /// The tooltip is marshalled as a BSTR both here and on QUABEVORadBtnClass, under DispId
        /// 12.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        string get_ToolTipText(short nCurrBtn);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        void set_ToolTipText(short nCurrBtn, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);
    }
    
    /// <summary>
    ///_DMMJBSlider Interface
    ///</summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("23AA6EBA-86AA-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _DMMJBSlider {
        
        /// <summary>
        /// Hidden dispatch interface for the slider. Its DispIds 13, 14 and -552 must stay equal to
        /// those on QUABEVOSliderClass, because calls are routed by id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        int get_KnobDimension(int width);
        
        /// <summary>
        /// The setter shares DispId 13 with get_KnobDimension. It takes width as the index and p1
        /// as the value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        void set_KnobDimension(int width, int p1);
        
        /// <summary>
        /// The getter for SlideExtent is indexed by an int nMinPos under DispId 14.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        int get_SlideExtent(int nMinPos);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        void set_SlideExtent(int nMinPos, int p1);
        
        /// <summary>
        /// The stock About box id, -552, also appears on QUABEVOSliderClass.AboutBox.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
    }
    
    /// <summary>
    ///_DMMJBLabelEvents Interface
    ///</summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("6B58B5E3-7405-11D2-8F58-00E02916007D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _DMMJBLabelEvents {
        
        /// <summary>
        /// In the label, DoubleClick has DispId 1 and LBClick has DispId 2, the reverse of where
        /// LBClick sits in the other event interfaces. Copying ids from a sibling interface would
        /// wire the wrong handler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int DoubleClick(short nResID);
        
        /// <summary>
        /// The label's click passes a short nResID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        int LBClick(short nResID);
    }
    
    /// <summary>
    ///delegate _DMMJBLabelEvents_DoubleClickEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBLabelEvents_DoubleClickEventHandler(short nResID);
    
    /// <summary>
    ///delegate _DMMJBLabelEvents_LBClickEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _DMMJBLabelEvents_LBClickEventHandler(short nResID);
}

namespace AlraVan
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The radio group's click as a .NET event, advised through _DMMJBRadBtnEvents_EventProvider.
    /// </summary>
    [ComEventInterface(typeof(_DMMJBRadBtnEvents), typeof(_DMMJBRadBtnEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DMMJBRadBtnEvents_Event
    {
        /// <summary>
        /// Handlers take the int ResID of _DMMJBRadBtnEvents.LBClick. Adding or removing one goes
        /// through _DMMJBRadBtnEvents_EventProvider.
        /// </summary>
        event _DMMJBRadBtnEvents_LBClickEventHandler LBClick;
    }

    /// <summary>
    /// The text button's click as a .NET event.
    /// </summary>
    [ComEventInterface(typeof(_DMMJBTextBtnEvents), typeof(_DMMJBTextBtnEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DMMJBTextBtnEvents_Event
    {
        /// <summary>
        /// Handlers take a short ResID, matching _DMMJBTextBtnEvents.LBClick. A delegate with an
        /// int parameter does not fit this event.
        /// </summary>
        event _DMMJBTextBtnEvents_LBClickEventHandler LBClick;
    }

    /// <summary>
    /// The slider's four events as .NET events.
    /// </summary>
    [ComEventInterface(typeof(_DMMJBSliderEvents), typeof(_DMMJBSliderEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DMMJBSliderEvents_Event
    {
        /// <summary>
        /// There is one .NET event per method of _DMMJBSliderEvents, with the same name and
        /// argument types, so the provider can pair each event with its source method.
        /// </summary>
        event _DMMJBSliderEvents_MouseMoveEventHandler MouseMove;
        event _DMMJBSliderEvents_MouseUpEventHandler MouseUp;
        event _DMMJBSliderEvents_MouseDownEventHandler MouseDown;
        event _DMMJBSliderEvents_ClickLevelEventHandler ClickLevel;
    }

    /// <summary>
    /// The push button's two click events as .NET events.
    /// </summary>
    [ComEventInterface(typeof(_DMMJBPushBtnEvents), typeof(_DMMJBPushBtnEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DMMJBPushBtnEvents_Event
    {
        /// <summary>
        /// Handlers for LBClickWithStateInfo receive the State short that LBClick lacks. Both
        /// delegates return int, like their source methods.
        /// </summary>
        event _DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler LBClickWithStateInfo;
        event _DMMJBPushBtnEvents_LBClickEventHandler LBClick;
    }

    /// <summary>
    /// The label's click and double click as .NET events.
    /// </summary>
    [ComEventInterface(typeof(_DMMJBLabelEvents), typeof(_DMMJBLabelEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DMMJBLabelEvents_Event
    {
        /// <summary>
        /// The label exposes both of its source methods, LBClick and DoubleClick, and each takes a
        /// short nResID.
        /// </summary>
        event _DMMJBLabelEvents_LBClickEventHandler LBClick;
        event _DMMJBLabelEvents_DoubleClickEventHandler DoubleClick;
    }

    /// <summary>
    /// Coclass interfaces: the default dispatch interface with the events, so that new creates the
    /// coclass named in CoClass.
    /// </summary>
    [ComImport]
    [Guid("6B58B5DE-7405-11D2-8F58-00E02916007D")]
    [CoClass(typeof(QUABEVORadBtnClass))]
    public interface QUABEVORadBtn : _DMMJBRadBtn, _DMMJBRadBtnEvents_Event
    {
    }

    /// <summary>
    /// This interface follows the same pattern as QUABEVORadBtn. It carries the GUID of
    /// _DMMJBSlider, so a cast to either type asks the object for one interface id, and new
    /// QUABEVOSlider() creates a QUABEVOSliderClass.
    /// </summary>
    [ComImport]
    [Guid("23AA6EBA-86AA-11D2-8F58-00E02916007D")]
    [CoClass(typeof(QUABEVOSliderClass))]
    public interface QUABEVOSlider : _DMMJBSlider, _DMMJBSliderEvents_Event
    {
    }

    /// <summary>
    /// Dispatch interface of the push button; the DispIds are those that PushButtonHost carries.
    /// </summary>
    [ComImport]
    [Guid("6B58B5DA-7405-11D2-8F58-00E02916007D")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DMMJBPushBtn
    {
        /// <summary>
        /// Pictures are typed as stdole.StdPicture, so a setter expects an OLE picture object, not
        /// a managed image. DispIds 1, 2, 3 and 6 all carry pictures.
        /// </summary>
        [DispId(1)]
        stdole.StdPicture DefaultPicture { get; set; }
        [DispId(2)]
        stdole.StdPicture PushedPicture { get; set; }
        [DispId(3)]
        stdole.StdPicture DisabledPicture { get; set; }
        /// <summary>
        /// ResID is an int here, the same type as the ResID in both push-button events.
        /// </summary>
        [DispId(4)]
        int ResID { get; set; }
        /// <summary>
        /// CheckBoxState is a short under DispId 5, separate from ToggleState under DispId 10.
        /// </summary>
        [DispId(5)]
        short CheckBoxState { get; set; }
        [DispId(6)]
        stdole.StdPicture SelectedPicture { get; set; }
        [DispId(7)]
        string ToolTipText { get; set; }
        /// <summary>
        /// A bool crosses a dispatch call as an OLE VARIANT_BOOL.
        /// </summary>
        [DispId(8)]
        bool IsCheckBox { get; set; }
        /// <summary>
        /// Toggle is a bool switch under DispId 9. The short state that goes with it is a separate
        /// property under DispId 10.
        /// </summary>
        [DispId(9)]
        bool Toggle { get; set; }
        [DispId(10)]
        short ToggleState { get; set; }
    }

    /// <summary>
    /// Dispatch interface of the text button; the DispIds are those that AxQUABEVOTextBtn carries,
    /// and colours are OLE colour values.
    /// </summary>
    [ComImport]
    [Guid("C3DB19A4-D5A2-11D2-8F58-00E02916007D")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DMMJBTextBtn
    {
        /// <summary>
        /// The text button's ResID property is an int, while its LBClick event passes ResID as a
        /// short.
        /// </summary>
        [DispId(1)]
        int ResID { get; set; }
        /// <summary>
        /// -517 is the standard OLE DISPID_TEXT, the stock id for a control's text.
        /// </summary>
        [DispId(-517)]
        string Text { get; set; }
        /// <summary>
        /// The font is typed as stdole.StdFont, an OLE font object. FontSize, Typeface, FontWeight
        /// and FontItalics are separate properties with their own DispIds.
        /// </summary>
        [DispId(2)]
        stdole.StdFont TextFont { get; set; }
        [DispId(3)]
        uint Color { get; set; }
        [DispId(4)]
        string ToolTipText { get; set; }
        /// <summary>
        /// FontSize is declared as decimal, not as a float type, so callers pass a value such as
        /// 10.5m.
        /// </summary>
        [DispId(5)]
        decimal FontSize { get; set; }
        [DispId(6)]
        string Typeface { get; set; }
        [DispId(7)]
        bool FontWeight { get; set; }
        [DispId(8)]
        bool FontItalics { get; set; }
        /// <summary>
        /// HighLightColor and PushedColor use DispIds 9 and 10 and share the uint type of Color.
        /// </summary>
        [DispId(9)]
        uint HighLightColor { get; set; }
        [DispId(10)]
        uint PushedColor { get; set; }
        /// <summary>
        /// -501 is the standard OLE DISPID_BACKCOLOR, the stock id for a control's background
        /// colour.
        /// </summary>
        [DispId(-501)]
        uint BackColor { get; set; }
        /// <summary>
        /// AccelPos is a short under DispId 11.
        /// </summary>
        [DispId(11)]
        short AccelPos { get; set; }
        /// <summary>
        /// CXSize is a short under DispId 12, the last private id on this interface.
        /// </summary>
        [DispId(12)]
        short CXSize { get; set; }
    }

    /// <summary>
    /// Dispatch interface of the label; AxQUABEVOLabel calls none of its members.
    /// </summary>
    [ComImport]
    [Guid("6B58B5E2-7405-11D2-8F58-00E02916007D")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DMMJBLabel
    {
    }
}
