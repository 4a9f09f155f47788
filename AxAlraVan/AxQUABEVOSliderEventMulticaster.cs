namespace AxAlraVan {
    
    
    /// <summary>
    /// Receives slider events from the control and forwards each to the wrapper. Every handler
    /// returns the wrapper's int result to the control unchanged.
    /// </summary>
    public class AxQUABEVOSliderEventMulticaster : AlraVan._DMMJBSliderEvents {
        
        private AxQUABEVOSlider parent;

        public AxQUABEVOSliderEventMulticaster(AxQUABEVOSlider parent) {
            this.parent = parent;
        }

        public virtual int MouseMove(short nResID, short nLevel) {
            _DMMJBSliderEvents_MouseMoveEvent e;
            e = new _DMMJBSliderEvents_MouseMoveEvent(nResID, nLevel);
            int l;
            // The wrapper, not the control, is passed as sender, so handlers see the Windows Forms
            // object.
            l = this.parent.RaiseOnMouseMoveEvent(this.parent, e);
            return l;
        }

        public virtual int MouseUp(short nResID, short nLevel) {
            _DMMJBSliderEvents_MouseUpEvent e;
            e = new _DMMJBSliderEvents_MouseUpEvent(nResID, nLevel);
            int l;
            l = this.parent.RaiseOnMouseUpEvent(this.parent, e);
            return l;
        }

        public virtual int MouseDown(short nResID, short nLevel) {
            _DMMJBSliderEvents_MouseDownEvent e;
            e = new _DMMJBSliderEvents_MouseDownEvent(nResID, nLevel);
            int l;
            l = this.parent.RaiseOnMouseDownEvent(this.parent, e);
            return l;
        }

        public virtual int ClickLevel(short nResID, short level) {
            _DMMJBSliderEvents_ClickLevelEvent e;
            e = new _DMMJBSliderEvents_ClickLevelEvent(nResID, level);
            int l;
            l = this.parent.RaiseOnClickLevel(this.parent, e);
            return l;
        }
    }
}
