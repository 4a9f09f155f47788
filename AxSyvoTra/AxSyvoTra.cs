/*
 * Hosts an ActiveX control, identified by a fixed class ID, as a Windows Forms control through
 * AxHost. AttachInterfaces casts the hosted object to its control interface, GetVersion forwards
 * calls through that interface, and CreateSink and DetachSink connect and disconnect an event sink
 * for the control's events interface.
 */
namespace AxSyvoTra {
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    
    
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{cd4cfab9-40b6-11d4-90f7-0050dad889b1}")]
    public class AxQuabevoVersion : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Set by AttachInterfaces; stays null until then, or if the cast throws, and GetVersion
        /// checks it.
        /// </summary>
        private SyvoTra._DQuabevoVersion ocx;

        private AxQuabevoVersionEventMulticaster eventMulticaster;

        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        public AxQuabevoVersion() : 
                base("cd4cfab9-40b6-11d4-90f7-0050dad889b1") {
        }

        public virtual float GetVersion() {
            // With no interface attached, the call throws InvalidActiveXStateException naming
            // GetVersion instead of dereferencing null.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetVersion();
        }

        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxQuabevoVersionEventMulticaster(this);
                // The cookie ties the multicaster to the control's connection point for the events
                // interface until DetachSink disconnects it.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(SyvoTra._DQuabevoVersionEvents));
            }
            catch (System.Exception) {
            }
        }

        protected override void DetachSink() {
            try {
                // If CreateSink failed, the cookie is null and the resulting exception is caught
                // and ignored.
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }

        protected override void AttachInterfaces() {
            try {
                this.ocx = ((SyvoTra._DQuabevoVersion)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
    }
    
    public class AxQuabevoVersionEventMulticaster : SyvoTra._DQuabevoVersionEvents {
        
        /// <summary>
        /// The hosting control that CreateSink passes in.
        /// </summary>
        private AxQuabevoVersion parent;
        
        public AxQuabevoVersionEventMulticaster(AxQuabevoVersion parent) {
            this.parent = parent;
        }
    }
}
