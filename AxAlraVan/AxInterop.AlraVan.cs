/*
 * Two classes implement the push-button and radio-button event interfaces; each callback packs its
 * arguments into an event object and hands it to the host's matching Raise method, returning the
 * host's int result to whoever fired the event.
 */
namespace AxAlraVan {
    public class AxQUABEVOPushBtnEventMulticaster : AlraVan._DMMJBPushBtnEvents {
        
        /// <summary>
        /// Set once by the constructor; every callback forwards to this host.
        /// </summary>
        private PushButtonHost parent;
        
        public AxQUABEVOPushBtnEventMulticaster(PushButtonHost parent) {
            this.parent = parent;
        }

        public virtual int LBClickWithStateInfo(int resID, short state) {
            _DMMJBPushBtnEvents_LBClickWithStateInfoEvent e = new _DMMJBPushBtnEvents_LBClickWithStateInfoEvent(resID, state);
            // The host passes itself as the sender.
            return parent.RaiseOnLBClickWithStateInfo(parent, e);
        }

        public virtual int LBClick(int resID) {
            _DMMJBPushBtnEvents_LBClickEvent e = new _DMMJBPushBtnEvents_LBClickEvent(resID);
            return parent.RaiseOnLBClick(parent, e);
        }
    }
    
    public class AxQUABEVORadBtnEventMulticaster : AlraVan._DMMJBRadBtnEvents {
        
        private RadioButtonHost parent;
        
        public AxQUABEVORadBtnEventMulticaster(RadioButtonHost parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Radio buttons forward only plain clicks, with no state argument.
        /// </summary>
        public virtual int LBClick(int resID) {
            _DMMJBRadBtnEvents_LBClickEvent e = new _DMMJBRadBtnEvents_LBClickEvent(resID);
            return parent.RaiseOnLBClick(parent, e);
        }
    }
}
