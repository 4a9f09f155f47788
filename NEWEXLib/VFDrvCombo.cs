namespace NEWEXLib {
    
    
    /// <summary>
    /// The drive combo's events as .NET events; the files declare none of them.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface _DVFDrvComboEvents_Event {
    }
    
    /// <summary>
    /// Coclass interface: the default dispatch interface with the events, so that new creates
    /// VFDrvComboClass.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("FAF949C2-1DAF-11D3-A0F9-00409505ECD6")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(VFDrvComboClass))]
    public interface VFDrvCombo : _DVFDrvCombo, _DVFDrvComboEvents_Event {
    }
}
