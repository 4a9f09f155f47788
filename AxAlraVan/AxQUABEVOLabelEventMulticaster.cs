/*
 * Forwards label click and double-click callbacks to the owning label, wrapping each resource ID
 * in an event object.
 */
namespace AxAlraVan
{
    public class AxQUABEVOLabelEventMulticaster : AlraVan._DMMJBLabelEvents
    {
    /// <summary>
    /// Owning label set once by the constructor; each callback raises its event on it and returns
    /// that call's result.
    /// </summary>
    AxQUABEVOLabel parent;
    
    public AxQUABEVOLabelEventMulticaster(AxQUABEVOLabel parent) {
        this.parent = parent;
    }
        public virtual int LBClick(short nResID) {
            _DMMJBLabelEvents_LBClickEvent e = new _DMMJBLabelEvents_LBClickEvent(nResID);
            return parent.RaiseOnLBClick(parent, e);
        }

        public virtual int DoubleClick(short nResID) {
            _DMMJBLabelEvents_DoubleClickEvent e = new _DMMJBLabelEvents_DoubleClickEvent(nResID);
            return parent.RaiseOnDoubleClickEvent(parent, e);
        }
    }
}
