/*
 * Wraps a COM push-button control as a Windows Forms control by deriving from AxHost. The
 * constructor names the COM class, and AttachInterfaces casts the created instance to its dispatch
 * interface and stores it in ocx. CreateSink connects an event multicaster to the control's event
 * interface. Every property reads or writes straight through ocx, converting pictures between
 * System.Drawing.Image and the COM picture form, and throws InvalidActiveXStateException while ocx
 * is still null. The two click events are raised through RaiseOnLBClick and
 * RaiseOnLBClickWithStateInfo, which return the handler's int result, and two small argument
 * classes carry those events' values.
 */
namespace AxAlraVan {

    using System.Runtime.InteropServices;
    using System.ComponentModel;
    using System.Drawing;
    using System;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// The CLSID here and the string given to the base constructor name the same COM class, so both
    /// must change together. DefaultEvent makes LBClick the event the designer wires up on
    /// double-click.
    /// </summary>
    [AxHost.ClsidAttribute("{6b58b5dc-7405-11d2-8f58-00e02916007d}")]
    [DefaultEvent("LBClick")]
    [DesignTimeVisible(true)]
    public class PushButtonHost : AxHost {
        
        /// <summary>
        /// Typed reference to the running control. It stays null until AttachInterfaces succeeds,
        /// and every member below checks it before use.
        /// </summary>
        private AlraVan._DMMJBPushBtn ocx;
        
        /// <summary>
        /// Sink object handed to the connection point in CreateSink. It is held here alongside
        /// cookie for as long as the connection exists.
        /// </summary>
        private AxQUABEVOPushBtnEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle to the event connection made in CreateSink, used by DetachSink to disconnect. It
        /// stays null if CreateSink failed before assigning it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// The class id is passed as a string without braces and must match the ClsidAttribute
        /// above.
        /// </summary>
        public PushButtonHost() : 
                base("6b58b5dc-7405-11d2-8f58-00e02916007d") {
        }

        /// <summary>
        /// DispId 1 ties this property to the control's member with that dispatch id. Hidden keeps
        /// the designer from writing the value into form code, so it has to be set in code at run
        /// time. The getter turns the COM picture into an Image, and the setter does the reverse,
        /// casting the result to StdPicture because that is the control's property type.
        /// </summary>
        [DispIdAttribute(1)]
        [ComAliasNameAttribute("stdole.StdPicture")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Image DefaultPicture {
            get {
                // With no control attached there is no object to ask, so the getter throws instead
                // of returning a default.
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DefaultPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.DefaultPicture);
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DefaultPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DefaultPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// Same conversion and null check as DefaultPicture, against dispatch id 2.
        /// </summary>
        [DispIdAttribute(2)]
        [ComAliasNameAttribute("stdole.StdPicture")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Image PushedPicture {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PushedPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.PushedPicture);
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PushedPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PushedPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// Dispatch id 3, with the same picture conversion in both directions.
        /// </summary>
        [DispIdAttribute(3)]
        [ComAliasNameAttribute("stdole.StdPicture")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Image DisabledPicture {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.DisabledPicture);
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DisabledPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DisabledPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// The int is passed through unchanged. Whatever range applies is enforced, if at all, by
        /// the control and not here.
        /// </summary>
        [DispIdAttribute(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ResID {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ResID", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ResID;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ResID", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ResID = value;
            }
        }
        
        /// <summary>
        /// This is a short, not a bool or enum. The number goes to the control as is, so the
        /// meaning of each value belongs to the control.
        /// </summary>
        [DispIdAttribute(5)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short CheckBoxState {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CheckBoxState", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CheckBoxState;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CheckBoxState", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CheckBoxState = value;
            }
        }
        
        /// <summary>
        /// Dispatch id 6, with the same picture conversion as the other three picture properties.
        /// </summary>
        [DispIdAttribute(6)]
        [ComAliasNameAttribute("stdole.StdPicture")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Image SelectedPicture {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SelectedPicture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.SelectedPicture);
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SelectedPicture", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelectedPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// The string passes both ways without conversion, and a null value is forwarded as given.
        /// </summary>
        [DispIdAttribute(7)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string ToolTipText {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToolTipText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ToolTipText;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToolTipText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ToolTipText = value;
            }
        }
        
        [DispIdAttribute(8)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool IsCheckBox {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IsCheckBox", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IsCheckBox;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IsCheckBox", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IsCheckBox = value;
            }
        }
        
        /// <summary>
        /// Toggle is a bool flag, while ToggleState below is a separate short. The wrapper sets
        /// neither one from the other.
        /// </summary>
        [DispIdAttribute(9)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Toggle {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Toggle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Toggle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Toggle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Toggle = value;
            }
        }
        
        [DispIdAttribute(10)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short ToggleState {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToggleState", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ToggleState;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ToggleState", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ToggleState = value;
            }
        }
        
        /// <summary>
        /// Both delegate types return int, which RaiseOnLBClickWithStateInfo and RaiseOnLBClick
        /// pass back to their callers.
        /// </summary>
        public event _DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler LBClickWithStateInfo;
        
        public event _DMMJBPushBtnEvents_LBClickEventHandler LBClick;
        
        /// <summary>
        /// Builds the multicaster around this host and advises it on the control's connection point
        /// for _DMMJBPushBtnEvents. It reads ocx, so it depends on AttachInterfaces having set it
        /// first. Any exception, including one caused by a null ocx, is discarded and leaves cookie
        /// null, and the host then runs without event delivery.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxQUABEVOPushBtnEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(AlraVan._DMMJBPushBtnEvents));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Disconnects the sink through the saved cookie. If CreateSink never assigned cookie, the
        /// call throws, and that exception is discarded like any other.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// If GetOcx returns an object that is not _DMMJBPushBtn, the cast throws and the exception
        /// is discarded. ocx then stays null, so every property throws
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((AlraVan._DMMJBPushBtn)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }

        /// <summary>
        /// Returns 0 when no handler is attached. Otherwise it returns what the delegate returns;
        /// with several handlers combined, that is the last handler's result.
        /// </summary>
        internal int RaiseOnLBClickWithStateInfo(object sender, _DMMJBPushBtnEvents_LBClickWithStateInfoEvent e) {
            if ((this.LBClickWithStateInfo != null)) {
                return this.LBClickWithStateInfo(sender, e);
            }
            else {
                return 0;
            }
        }
        
        /// <summary>
        /// Same rule as the state-info variant: it returns 0 with no handler, otherwise the last
        /// handler's result.
        /// </summary>
        internal int RaiseOnLBClick(object sender, _DMMJBPushBtnEvents_LBClickEvent e) {
            if ((this.LBClick != null)) {
                return this.LBClick(sender, e);
            }
            else {
                return 0;
            }
        }
    }

    /// <summary>_DMMJBPushBtnEvents_LBClickWithStateInfoEvent</summary>
    public class _DMMJBPushBtnEvents_LBClickWithStateInfoEvent {
        
        /// <summary>
        /// Public fields rather than properties. The constructor copies both values, and nothing
        /// here validates them.
        /// </summary>
        public int resID;
        
        public short state;
        
        public _DMMJBPushBtnEvents_LBClickWithStateInfoEvent(int resID, short state) {
            this.resID = resID;
            this.state = state;
        }
    }
    
    /// <summary>_DMMJBPushBtnEvents_LBClickEvent</summary>
    public class _DMMJBPushBtnEvents_LBClickEvent {
        
        /// <summary>
        /// Carries only resID. Unlike the state-info variant, it has no state value.
        /// </summary>
        public int resID;
        
        public _DMMJBPushBtnEvents_LBClickEvent(int resID) {
            this.resID = resID;
        }
    }
}
