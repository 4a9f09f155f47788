/*
 * Forwards slider event callbacks to the owning AxQUABEVOSlider. Each of the four callbacks packs
 * its resource id and level into a matching event-argument object. It hands that object, with the
 * parent as sender, to the parent's raise method and returns that method's integer result.
 */
namespace AxAlraVan {
    
    
    public class AxQUABEVOSliderEventMulticaster : AlraVan._DMMJBSliderEvents {
        
        /// <summary>
        /// Set once by the constructor and used as both target and sender for every forwarded
        /// event; the shown code does not check it for null.
        /// </summary>
        private AxQUABEVOSlider parent;

        public AxQUABEVOSliderEventMulticaster(AxQUABEVOSlider parent) {
            this.parent = parent;
        }

        public virtual int MouseMove(short nResID, short nLevel) {
            _DMMJBSliderEvents_MouseMoveEvent e = new _DMMJBSliderEvents_MouseMoveEvent(nResID, nLevel);
            return this.parent.RaiseOnMouseMoveEvent(this.parent, e);
        }

        public virtual int MouseUp(short nResID, short nLevel) {
            _DMMJBSliderEvents_MouseUpEvent e = new _DMMJBSliderEvents_MouseUpEvent(nResID, nLevel);
            return this.parent.RaiseOnMouseUpEvent(this.parent, e);
        }

        public virtual int MouseDown(short nResID, short nLevel) {
            _DMMJBSliderEvents_MouseDownEvent e = new _DMMJBSliderEvents_MouseDownEvent(nResID, nLevel);
            return this.parent.RaiseOnMouseDownEvent(this.parent, e);
        }

        public virtual int ClickLevel(short nResID, short level) {
            _DMMJBSliderEvents_ClickLevelEvent e = new _DMMJBSliderEvents_ClickLevelEvent(nResID, level);
            return this.parent.RaiseOnClickLevel(this.parent, e);
        }
    }
}
