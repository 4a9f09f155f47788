/*
 * Wraps the COM label control as a Windows Forms control and turns its events into .NET events.
 * AttachInterfaces fetches the control through GetOcx. CreateSink then connects an event
 * multicaster to the control's label event interface. The multicaster calls the two Raise methods,
 * which hand each subscriber's int back to the control, and DetachSink breaks that connection.
 */
namespace AxAlraVan {
    using System.ComponentModel;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// Hosts the COM label control; the CLSID here and the string in the constructor must match.
    /// The control's DoubleClick is raised as DoubleClickEvent, since Control has a DoubleClick.
    /// </summary>
    [AxHost.ClsidAttribute("{6b58b5e4-7405-11d2-8f58-00e02916007d}")]
    [DefaultEvent("LBClick")]
    [DesignTimeVisible(true)]
    public class AxQUABEVOLabel : AxHost {
        
        /// <summary>
        /// Set only by AttachInterfaces. It stays null if the cast fails, because that exception is
        /// swallowed.
        /// </summary>
        private AlraVan._DMMJBLabel ocx;
        
        private AxQUABEVOLabelEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Holds the connection made in CreateSink, and DetachSink disconnects through it. If it is
        /// still null, Disconnect throws inside the try and the exception is ignored.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        public AxQUABEVOLabel() : 
                base("6b58b5e4-7405-11d2-8f58-00e02916007d") {
        }
        
        public event _DMMJBLabelEvents_LBClickEventHandler LBClick;
        
        public event _DMMJBLabelEvents_DoubleClickEventHandler DoubleClickEvent;
        
        /// <summary>
        /// Passes ocx, so AttachInterfaces must already have set it. Any failure here is swallowed,
        /// and then no events reach this wrapper.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxQUABEVOLabelEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(AlraVan._DMMJBLabelEvents));
            }
            catch (System.Exception) {
            }
        }
        
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((AlraVan._DMMJBLabel)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Called by the event multicaster. It returns 0 when nothing is subscribed.
        /// </summary>
        internal int RaiseOnLBClick(object sender, _DMMJBLabelEvents_LBClickEvent e) {
            if ((this.LBClick != null)) {
                return this.LBClick(sender, e);
            }
            else {
                return 0;
            }
        }
        
        /// <summary>
        /// Follows the same pattern as RaiseOnLBClick: 0 goes back to the control when
        /// DoubleClickEvent has no subscriber.
        /// </summary>
        internal int RaiseOnDoubleClickEvent(object sender, _DMMJBLabelEvents_DoubleClickEvent e) {
            if ((this.DoubleClickEvent != null)) {
                return this.DoubleClickEvent(sender, e);
            }
            else {
                return 0;
            }
        }
    }
    
    /// <summary>_DMMJBLabelEvents_LBClickEvent</summary>
    public class _DMMJBLabelEvents_LBClickEvent {
        
        /// <summary>
        /// The resource id the control passed with the click, stored unchanged by the constructor.
        /// </summary>
        public short nResID;
        
        public _DMMJBLabelEvents_LBClickEvent(short nResID) {
            this.nResID = nResID;
        }
    }
    
    /// <summary>_DMMJBLabelEvents_DoubleClickEvent</summary>
    public class _DMMJBLabelEvents_DoubleClickEvent {
        
        public short nResID;
        
        public _DMMJBLabelEvents_DoubleClickEvent(short nResID) {
            this.nResID = nResID;
        }
    }
}
