/*
 * Wraps an ActiveX control in a Windows Forms AxHost and defines the event argument classes that
 * carry its notifications. AxQUABEVOTextBtn obtains the native control in AttachInterfaces and
 * stores it in ocx. Its properties forward to ocx and convert fonts and colors between .NET and
 * OLE forms along the way. Once ocx exists, CreateSink joins a multicaster object to the control's
 * event interface, and RaiseOnLBClick passes each LBClick to the subscribed handlers and returns
 * their int result. The slider classes carry a resource id and a level and do no work beyond
 * storing them.
 */
#pragma warning disable 1591

namespace AxAlraVan
{
    
    
    /// <summary>_DMMJBSliderEvents_MouseMoveEvent</summary>
    public class _DMMJBSliderEvents_MouseMoveEvent {
        
        /// <summary>
        /// Public field holding the resource id given to the constructor; nothing here checks or
        /// limits its value.
        /// </summary>
        public short nResID;
        
        /// <summary>
        /// Level reported with the mouse move, stored exactly as passed and never clamped.
        /// </summary>
        public short nLevel;
        
        /// <summary>
        /// Copies both values into public fields, so a handler can read them and also overwrite
        /// them.
        /// </summary>
        public _DMMJBSliderEvents_MouseMoveEvent(short nResID, short nLevel) {
            this.nResID = nResID;
            this.nLevel = nLevel;
        }
    }
    
    /// <summary>_DMMJBSliderEvents_MouseUpEvent</summary>
    public class _DMMJBSliderEvents_MouseUpEvent {
        
        /// <summary>
        /// Same pair of fields as the mouse-move class: a resource id and a level, each a 16-bit
        /// value from -32768 to 32767.
        /// </summary>
        public short nResID;

        public short nLevel;
        
        /// <summary>
        /// Stores the arguments unchanged; no check on range or sign.
        /// </summary>
        public _DMMJBSliderEvents_MouseUpEvent(short nResID, short nLevel) {
            this.nResID = nResID;
            this.nLevel = nLevel;
        }
    }
    
    /// <summary>_DMMJBSliderEvents_MouseDownEvent</summary>
    public class _DMMJBSliderEvents_MouseDownEvent {
        
        /// <summary>
        /// Resource id for the mouse-down notification, kept as given.
        /// </summary>
        public short nResID;
        
        public short nLevel;
        
        /// <summary>
        /// Holds the two values for the handler to read; the class has no other behaviour.
        /// </summary>
        public _DMMJBSliderEvents_MouseDownEvent(short nResID, short nLevel) {
            this.nResID = nResID;
            this.nLevel = nLevel;
        }
    }
    
    /// <summary>_DMMJBSliderEvents_ClickLevelEvent</summary>
    public class _DMMJBSliderEvents_ClickLevelEvent {
        
        /// <summary>
        /// Resource id; this class has the same shape as the mouse classes.
        /// </summary>
        public short nResID;
        
        /// <summary>
        /// Named level here, not nLevel as in the three mouse classes, so code reading the field
        /// must use this exact name.
        /// </summary>
        public short level;
        
        /// <summary>
        /// Stores the id and level as passed.
        /// </summary>
        public _DMMJBSliderEvents_ClickLevelEvent(short nResID, short level) {
            this.nResID = nResID;
            this.level = level;
        }
    }
    /// <summary>
    /// DesignTimeVisible shows the control in the designer's toolbox, and DefaultEvent makes a
    /// designer double-click wire up LBClick. The class id in ClsidAttribute must match the string
    /// passed to the base constructor, because AxHost uses that id to create the native control.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEventAttribute("LBClick")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{c3db19a6-d5a2-11d2-8f58-00e02916007d}")]
    public class AxQUABEVOTextBtn : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Native control interface, set in AttachInterfaces; while it is null, most property
        /// accessors throw InvalidActiveXStateException instead of reaching the control.
        /// </summary>
        private AlraVan._DMMJBTextBtn ocx;
        
        /// <summary>
        /// Object registered with the control's event connection point; it is built with this
        /// instance so it can reach the wrapper when an event arrives.
        /// </summary>
        private AxQUABEVOTextBtnEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle to the connection made in CreateSink; DetachSink uses it to break that
        /// connection.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Combined delegate of all LBClick subscribers; it is null when there are none.
        /// </summary>
        private _DMMJBTextBtnEvents_LBClickEventHandler lbClickHandlers;
        
        /// <summary>
        /// AxQUABEVOTextBtn Constructor
        /// </summary>
        public AxQUABEVOTextBtn() : 
                base("c3db19a6-d5a2-11d2-8f58-00e02916007d") {
        }

        /// <summary>
        /// ResID
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual int ResID {
            // Properties marked Hidden are not written into designer code, so a value set here has
            // to come from runtime code or from state the control keeps itself.
            get {
                if ((ocx == null)) {
                    // Thrown when the native control was never attached, for example when
                    // AttachInterfaces caught an exception and left ocx null.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ResID;
            }
            // The setter has the same null guard, so a write made before the control exists fails
            // and is not cached.
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ResID = value;
            }
        }
        
        /// <summary>
        /// Text
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-517)]
        [System.ComponentModel.BrowsableAttribute(true)]
        public override string Text {
            // Uses the stock OLE dispatch id for text. Unlike the throwing properties, this one
            // overrides Control.Text and falls back to the base value.
            get {
                // PropsValid from AxHost must also hold, so while the control is not yet in a
                // usable state the getter returns the base copy and does not call into it.
                if (((ocx != null) 
                            && base.PropsValid())) {
                    return ocx.Text;
                }
                return base.Text;
            }
            // The setter writes base.Text first, so the value is kept even when ocx is still null
            // and reads still see it through the fallback.
            set {
                // Runs whether or not ocx exists, and it never throws for a missing control.
                base.Text = value;
                if ((ocx != null)) {
                    ocx.Text = value;
                }
            }
        }
        
        /// <summary>
        /// TextFont
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.StdFont")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Font TextFont {
            // Returns a System.Drawing.Font built from the control's OLE font object by the AxHost
            // helper.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetFontFromIFont turns the OLE font into a .NET Font, so a caller never handles
                // the COM font object itself.
                return System.Windows.Forms.AxHost.GetFontFromIFont(ocx.TextFont);
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Converts the .NET Font to an OLE font and casts it to stdole.StdFont, the type
                // the native property takes.
                ocx.TextFont = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// Color
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color Color {
            // ComAliasName marks the native value as an unsigned 32-bit OLE color, while the
            // wrapper exposes System.Drawing.Color.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Color", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor decodes the unsigned OLE value; for example 0x000000FF,
                // with red in the low byte, comes back as Color.Red.
                return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.Color);
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Color", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor does the reverse mapping, so setting Color.Red stores
                // 0x000000FF in the control.
                ocx.Color = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// ToolTipText
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual string ToolTipText {
            // A plain string property passed straight to the control with no conversion.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ToolTipText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ToolTipText;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ToolTipText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ToolTipText = value;
            }
        }
        
        /// <summary>
        /// FontSize
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual decimal FontSize {
            // Exposed as decimal, and the value goes to the control unchanged.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontSize;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontSize = value;
            }
        }
        
        /// <summary>
        /// Typeface
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual string Typeface {
            // The font face name as a string, forwarded without validation.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Typeface", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Typeface;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Typeface", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Typeface = value;
            }
        }
        
        /// <summary>
        /// FontWeight
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual bool FontWeight {
            // A bool on the control side, so this wrapper offers only two weight states and no
            // numeric weight.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontWeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontWeight;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontWeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontWeight = value;
            }
        }
        
        /// <summary>
        /// FontItalics
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual bool FontItalics {
            // A bool italic flag forwarded unchanged.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontItalics", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FontItalics;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FontItalics", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FontItalics = value;
            }
        }
        
        /// <summary>
        /// HighLightColor
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color HighLightColor {
            // Uses the same OLE color conversion as Color, both on reads and on writes.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighLightColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.HighLightColor);
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighLightColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HighLightColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// PushedColor
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color PushedColor {
            // Read and written through the same OLE color helpers as the other color properties.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PushedColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.PushedColor);
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PushedColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PushedColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// BackColor
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-501)]
        [System.ComponentModel.BrowsableAttribute(true)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public override System.Drawing.Color BackColor {
            // Uses the stock OLE back-color dispatch id and overrides Control.BackColor; it has
            // the same ocx and PropsValid fallback as Text, so it never throws for a missing
            // control.
            get {
                if (((ocx != null) 
                            && base.PropsValid())) {
                    return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.BackColor);
                }
                return base.BackColor;
            }
            set {
                // The base color is set before the native one, so the wrapper's own color is
                // stored even when ocx is null.
                base.BackColor = value;
                if ((ocx != null)) {
                    ocx.BackColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
                }
            }
        }
        
        /// <summary>
        /// AccelPos
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual short AccelPos {
            // A 16-bit value passed to the control unchanged; this wrapper does not check its
            // range.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AccelPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AccelPos;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AccelPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AccelPos = value;
            }
        }
        
        /// <summary>
        /// CXSize
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual short CXSize {
            // Another short forwarded unchanged; its meaning lies with the native control.
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CXSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CXSize;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CXSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CXSize = value;
            }
        }
        
        /// <summary>
        /// Subscribers are stored in lbClickHandlers and called through RaiseOnLBClick. Adding a
        /// handler does not need the native control to exist.
        /// </summary>
        public event _DMMJBTextBtnEvents_LBClickEventHandler LBClick {
            // Synchronized makes add and remove lock on this instance, so concurrent subscriptions
            // cannot lose a handler when they rebuild lbClickHandlers.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine with a null lbClickHandlers just returns value, so the first
                // subscriber needs no special case.
                lbClickHandlers = ((_DMMJBTextBtnEvents_LBClickEventHandler)(System.Delegate.Combine(lbClickHandlers, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Removing a handler that was never added leaves lbClickHandlers unchanged. Removing
                // the last one sets lbClickHandlers to null, which RaiseOnLBClick checks for.
                lbClickHandlers = ((_DMMJBTextBtnEvents_LBClickEventHandler)(System.Delegate.Remove(lbClickHandlers, value)));
            }
        }
        
        /// <summary>
        /// AxHost calls this to hook up events. The multicaster is built first because the cookie
        /// registers it with ocx as the receiver for the control's event interface.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The multicaster is given this wrapper, which is how a native event can get back
                // to the handlers held here.
                eventMulticaster = new AxQUABEVOTextBtnEventMulticaster(this);
                // Creating the cookie connects the multicaster to the control; if that fails, the
                // exception is swallowed and cookie stays unset, so LBClick handlers get no native
                // clicks.
                cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(AlraVan._DMMJBTextBtnEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Undoes CreateSink when AxHost releases the event connection.
        /// </summary>
        protected override void DetachSink() {
            try {
                // Any exception from Disconnect is caught, including a NullReferenceException when
                // CreateSink never set cookie, so it never leaves this method.
                cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// AxHost calls this once the native object exists, and the result becomes the ocx that
        /// every property accessor depends on.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // The cast to the control's interface can fail, and then the exception is
                // swallowed and ocx stays null, so later property reads and writes throw
                // InvalidActiveXStateException.
                ocx = ((AlraVan._DMMJBTextBtn)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Calls every LBClick subscriber in the order they were added and passes sender and the
        /// event object through unchanged.
        /// </summary>
        internal int RaiseOnLBClick(object sender, _DMMJBTextBtnEvents_LBClickEvent e) {
            if ((lbClickHandlers != null)) {
                // With several handlers, a multicast delegate returns the value of the last one
                // called; with handlers that return 1 and then 0, the result is 0.
                return lbClickHandlers(sender, e);
            }
            // With no subscribers the result is 0 and no handler runs.
            return default(int);
        }
    }
    
    /// <summary>_DMMJBTextBtnEvents_LBClickEvent</summary>
    public class _DMMJBTextBtnEvents_LBClickEvent {
        
        /// <summary>
        /// Resource id of the clicked item, kept as a public field.
        /// </summary>
        public short resID;
        
        /// <summary>
        /// Stores the id unchanged; handlers read it from the event object.
        /// </summary>
        public _DMMJBTextBtnEvents_LBClickEvent(short resID) {
            this.resID = resID;
        }
    }
    
    /// <summary>_DMMJBLabelEvents_DoubleClickEventHandler</summary>
    public delegate int _DMMJBLabelEvents_DoubleClickEventHandler(object sender, _DMMJBLabelEvents_DoubleClickEvent e);
    
    /// <summary>_DMMJBLabelEvents_LBClickEventHandler</summary>
    public delegate int _DMMJBLabelEvents_LBClickEventHandler(object sender, _DMMJBLabelEvents_LBClickEvent e);
    
    /// <summary>_DMMJBPushBtnEvents_LBClickEventHandler</summary>
    public delegate int _DMMJBPushBtnEvents_LBClickEventHandler(object sender, _DMMJBPushBtnEvents_LBClickEvent e);
    
    /// <summary>_DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler</summary>
    public delegate int _DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler(object sender, _DMMJBPushBtnEvents_LBClickWithStateInfoEvent e);
    
    /// <summary>_DMMJBRadBtnEvents_LBClickEventHandler</summary>
    public delegate int _DMMJBRadBtnEvents_LBClickEventHandler(object sender, _DMMJBRadBtnEvents_LBClickEvent e);
    
    /// <summary>_DMMJBSliderEvents_ClickLevelEventHandler</summary>
    public delegate int _DMMJBSliderEvents_ClickLevelEventHandler(object sender, _DMMJBSliderEvents_ClickLevelEvent e);
    
    /// <summary>_DMMJBSliderEvents_MouseDownEventHandler</summary>
    public delegate int _DMMJBSliderEvents_MouseDownEventHandler(object sender, _DMMJBSliderEvents_MouseDownEvent e);
    
    /// <summary>_DMMJBSliderEvents_MouseMoveEventHandler</summary>
    public delegate int _DMMJBSliderEvents_MouseMoveEventHandler(object sender, _DMMJBSliderEvents_MouseMoveEvent e);
    
    /// <summary>_DMMJBSliderEvents_MouseUpEventHandler</summary>
    public delegate int _DMMJBSliderEvents_MouseUpEventHandler(object sender, _DMMJBSliderEvents_MouseUpEvent e);
    
    /// <summary>_DMMJBTextBtnEvents_LBClickEventHandler</summary>
    public delegate int _DMMJBTextBtnEvents_LBClickEventHandler(object sender, _DMMJBTextBtnEvents_LBClickEvent e);
}

#pragma warning restore 1591
