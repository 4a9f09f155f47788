/*
 * Forwards the text button's single LBClick callback to the owning AxQUABEVOTextBtn. It wraps the
 * resource id in an event-argument object, passes the parent as sender, and returns the integer
 * result of RaiseOnLBClick.
 */
namespace AxAlraVan {
    
    
    public class AxQUABEVOTextBtnEventMulticaster : AlraVan._DMMJBTextBtnEvents {
        
        private AxQUABEVOTextBtn parent;

        public AxQUABEVOTextBtnEventMulticaster(AxQUABEVOTextBtn parent) {
            this.parent = parent;
        }

        public virtual int LBClick(short resID) {
            _DMMJBTextBtnEvents_LBClickEvent e = new _DMMJBTextBtnEvents_LBClickEvent(resID);
            return this.parent.RaiseOnLBClick(this.parent, e);
        }
    }
}
