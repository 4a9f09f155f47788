/*
 * Hosts a COM radio-button group control in Windows Forms through AxHost, following the same
 * lifecycle as the push-button host. AttachInterfaces stores the dispatch interface in ocx,
 * CreateSink connects an event multicaster, and DetachSink disconnects it through the saved
 * cookie. Two properties apply to the group as a whole. The remaining members are get/set method
 * pairs that take a button index, nCurrBtn, and forward it with the value to the control. Every
 * member throws InvalidActiveXStateException while ocx is null, and the single LBClick event
 * reaches handlers through RaiseOnLBClick.
 */
namespace AxAlraVan {
    using System.Runtime.InteropServices;
    using System.ComponentModel;
    using System;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// This CLSID differs from the push-button host's and must match the string passed to the base
    /// constructor below.
    /// </summary>
    [AxHost.ClsidAttribute("{6b58b5e0-7405-11d2-8f58-00e02916007d}")]
    [DefaultEvent("LBClick")]
    [DesignTimeVisible(true)]
    public class RadioButtonHost : AxHost {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds. Each property and method checks it and throws
        /// instead of forwarding to a missing control.
        /// </summary>
        private AlraVan._DMMJBRadBtn ocx;
        
        /// <summary>
        /// Kept with cookie for as long as the event connection made in CreateSink exists.
        /// </summary>
        private AxQUABEVORadBtnEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Set by CreateSink and used by DetachSink. It stays null if CreateSink failed.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        public RadioButtonHost() : 
                base("6b58b5e0-7405-11d2-8f58-00e02916007d") {
        }
        
        /// <summary>
        /// A short passed through unchanged. No code here ties the nCurrBtn arguments of the
        /// methods below to this count, so an index outside it goes to the control as given.
        /// </summary>
        [DispIdAttribute(1)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short NumBtns {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NumBtns", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NumBtns;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NumBtns", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NumBtns = value;
            }
        }
        
        /// <summary>
        /// Passed through as a short. Which values are valid is decided by the control.
        /// </summary>
        [DispIdAttribute(2)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short CheckButton {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CheckButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CheckButton;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CheckButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CheckButton = value;
            }
        }
        
        /// <summary>
        /// The delegate returns int, and RaiseOnLBClick hands that value back.
        /// </summary>
        public event _DMMJBRadBtnEvents_LBClickEventHandler LBClick;

        /// <summary>
        /// Each per-button value of the control appears as a pair of set_ and get_ methods, with
        /// the button index first and the value, param0, last. The string is forwarded without
        /// conversion.
        /// </summary>
        public virtual void set_ToolTipText(short nCurrBtn, string param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_ToolTipText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ToolTipText(nCurrBtn, param0);
        }
        
        public virtual string get_ToolTipText(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ToolTipText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ToolTipText(nCurrBtn);
        }
        
        /// <summary>
        /// Bitmaps are typed object and passed through with no conversion, unlike the push-button
        /// host's pictures, which go through GetIPictureFromPicture. Any conversion to a COM
        /// picture is therefore left to the caller.
        /// </summary>
        public virtual void set_DisabledBitmap(short nCurrBtn, object param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_DisabledBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_DisabledBitmap(nCurrBtn, param0);
        }
        
        public virtual object get_DisabledBitmap(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_DisabledBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DisabledBitmap(nCurrBtn);
        }
        
        /// <summary>
        /// Same pass-through of an untyped object for the given button index.
        /// </summary>
        public virtual void set_SetBitmap(short nCurrBtn, object param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_SetBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_SetBitmap(nCurrBtn, param0);
        }
        
        public virtual object get_SetBitmap(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_SetBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_SetBitmap(nCurrBtn);
        }
        
        /// <summary>
        /// Same pattern: the index and object go to the control unchanged.
        /// </summary>
        public virtual void set_PushedBitmap(short nCurrBtn, object param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_PushedBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_PushedBitmap(nCurrBtn, param0);
        }
        
        public virtual object get_PushedBitmap(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_PushedBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PushedBitmap(nCurrBtn);
        }
        
        /// <summary>
        /// Same pattern as the other bitmap setters, against the control's set_DefaultBitmap.
        /// </summary>
        public virtual void set_DefaultBitmap(short nCurrBtn, object param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_DefaultBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_DefaultBitmap(nCurrBtn, param0);
        }
        
        public virtual object get_DefaultBitmap(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_DefaultBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DefaultBitmap(nCurrBtn);
        }
        
        /// <summary>
        /// The public name adds a Ctl prefix, but the call goes to the control's set_Top, so
        /// callers must use the Ctl names. Each pair sets and reads one int per button, in whatever
        /// units the control uses.
        /// </summary>
        public virtual void Ctlset_Top(short nCurrBtn, int param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Ctlset_Top", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Top(nCurrBtn, param0);
        }
        
        public virtual int Ctlget_Top(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Ctlget_Top", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Top(nCurrBtn);
        }
        
        /// <summary>
        /// Forwards to the control's set_Right, with the same index-then-value order as the other
        /// edge setters.
        /// </summary>
        public virtual void Ctlset_Right(short nCurrBtn, int param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Ctlset_Right", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Right(nCurrBtn, param0);
        }
        
        public virtual int Ctlget_Right(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Ctlget_Right", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Right(nCurrBtn);
        }
        
        /// <summary>
        /// Unlike the edge methods, this keeps the control's own name, set_ResID, and stores one
        /// int per button index.
        /// </summary>
        public virtual void set_ResID(short nCurrBtn, int param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("set_ResID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ResID(nCurrBtn, param0);
        }
        
        public virtual int get_ResID(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("get_ResID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ResID(nCurrBtn);
        }
        
        /// <summary>
        /// Forwards to set_Left on the control.
        /// </summary>
        public virtual void Ctlset_Left(short nCurrBtn, int param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Ctlset_Left", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Left(nCurrBtn, param0);
        }
        
        public virtual int Ctlget_Left(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Ctlget_Left", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Left(nCurrBtn);
        }
        
        /// <summary>
        /// Forwards to set_Bottom, completing the four per-button edge pairs.
        /// </summary>
        public virtual void Ctlset_Bottom(short nCurrBtn, int param0) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Ctlset_Bottom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Bottom(nCurrBtn, param0);
        }
        
        public virtual int Ctlget_Bottom(short nCurrBtn) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Ctlget_Bottom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Bottom(nCurrBtn);
        }
        
        /// <summary>
        /// Same as the push-button host but advises on _DMMJBRadBtnEvents. It reads ocx, so
        /// AttachInterfaces must have set it first. Any exception is discarded, which leaves cookie
        /// null and no events connected.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxQUABEVORadBtnEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(AlraVan._DMMJBRadBtnEvents));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// If cookie was never set, Disconnect throws, and the exception is discarded.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// A failed cast to _DMMJBRadBtn is discarded and leaves ocx null, so every member then
        /// throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((AlraVan._DMMJBRadBtn)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Returns 0 with no handler attached. Otherwise it returns the delegate's result, which is
        /// the last handler's when several are combined.
        /// </summary>
        internal int RaiseOnLBClick(object sender, _DMMJBRadBtnEvents_LBClickEvent e) {
            if ((this.LBClick != null)) {
                return this.LBClick(sender, e);
            }
            else {
                return 0;
            }
        }
    }
    
    /// <summary>_DMMJBRadBtnEvents_LBClickEvent</summary>
    public class _DMMJBRadBtnEvents_LBClickEvent {
        
        /// <summary>
        /// Public field set only by the constructor below. Nothing here checks the value.
        /// </summary>
        public int resID;
        
        public _DMMJBRadBtnEvents_LBClickEvent(int resID) {
            this.resID = resID;
        }
    }
}
