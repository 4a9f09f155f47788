/*
 * Hosts a COM slider control in a Windows Forms AxHost so it can be placed on a form. AxHost calls
 * AttachInterfaces to fetch the control's interface into ocx, then CreateSink hooks a multicaster
 * object to the control's _DMMJBSliderEvents connection point, and DetachSink unhooks it. The
 * multicaster receives the control's events and forwards them to the Raise methods, which invoke
 * any subscribed .NET handlers and return their int result to the control. Each of the three hooks
 * swallows every exception, so a failure leaves the related field null rather than stopping the
 * form.
 */
namespace AxAlraVan {
    using System.ComponentModel;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// Hosts the COM slider control; the CLSID here and the string in the constructor must match.
    /// The mouse events are raised with an Event suffix, since Control has events of those names.
    /// </summary>
    [AxHost.ClsidAttribute("{23aa6ebc-86aa-11d2-8f58-00e02916007d}")]
    [DefaultEvent("ClickLevel")]
    [DesignTimeVisible(true)]
    public class AxQUABEVOSlider : AxHost {
        
        /// <summary>
        /// Filled by AttachInterfaces, and stays null if GetOcx or the cast fails.
        /// </summary>
        private AlraVan._DMMJBSlider ocx;
        
        private AxQUABEVOSliderEventMulticaster eventMulticaster;
        
        /// <summary>
        /// DetachSink needs this to disconnect; if CreateSink failed it is null, and the resulting
        /// exception is discarded.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        public AxQUABEVOSlider() : 
                base("23aa6ebc-86aa-11d2-8f58-00e02916007d") {
        }
        
        public event _DMMJBSliderEvents_MouseMoveEventHandler MouseMoveEvent;
        
        public event _DMMJBSliderEvents_MouseUpEventHandler MouseUpEvent;
        
        public event _DMMJBSliderEvents_MouseDownEventHandler MouseDownEvent;
        
        public event _DMMJBSliderEvents_ClickLevelEventHandler ClickLevel;
        
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxQUABEVOSliderEventMulticaster(this);
                // If this throws, no control events reach this wrapper and its four events never
                // fire.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(AlraVan._DMMJBSliderEvents));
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
                // The COM object must implement _DMMJBSlider or the cast fails.
                this.ocx = ((AlraVan._DMMJBSlider)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Called by the event multicaster. Each returns 0 when nothing is subscribed.
        /// </summary>
        internal int RaiseOnMouseMoveEvent(object sender, _DMMJBSliderEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                // With several handlers subscribed, each runs in turn and only the last handler's
                // return value comes back.
                return this.MouseMoveEvent(sender, e);
            }
            else {
                return 0;
            }
        }
        
        internal int RaiseOnMouseUpEvent(object sender, _DMMJBSliderEvents_MouseUpEvent e) {
            if ((this.MouseUpEvent != null)) {
                return this.MouseUpEvent(sender, e);
            }
            else {
                return 0;
            }
        }
        
        internal int RaiseOnMouseDownEvent(object sender, _DMMJBSliderEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                return this.MouseDownEvent(sender, e);
            }
            else {
                return 0;
            }
        }
        
        internal int RaiseOnClickLevel(object sender, _DMMJBSliderEvents_ClickLevelEvent e) {
            if ((this.ClickLevel != null)) {
                return this.ClickLevel(sender, e);
            }
            else {
                return 0;
            }
        }
    }
}
