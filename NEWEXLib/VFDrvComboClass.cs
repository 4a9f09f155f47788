namespace NEWEXLib {
    
    
    /// <summary>
    /// The drive-picker coclass, a creatable control like the tree. AboutBox is the only method it
    /// declares, and its events come through _DVFDrvComboEvents.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("FAF949C4-1DAF-11D3-A0F9-00409505ECD6")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FControl | System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("NEWEXLib._DVFDrvComboEvents\0\0")]
    public class VFDrvComboClass : _DVFDrvCombo, VFDrvCombo, _DVFDrvComboEvents_Event {
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        public virtual extern void AboutBox();
    }
}
