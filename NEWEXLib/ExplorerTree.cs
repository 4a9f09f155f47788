namespace NEWEXLib {
    
    
    /// <summary>
    /// Coclass interface: the default dispatch interface with the events, so that new creates
    /// ExplorerTreeClass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("05B9F8C5-05D2-11D1-A081-444553540000")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(ExplorerTreeClass))]
    public interface ExplorerTree : _DExplorerTree, _DExplorerTreeEvents_Event {
    }
}
