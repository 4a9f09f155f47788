namespace SyvoTra
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Event interface of the version control, named in QuabevoVersionClass's source list. The
    /// control raises no events through it.
    /// </summary>
    [ComImport]
    [Guid("CD4CFAB8-40B6-11d4-90F7-0050DAD889B1")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DQuabevoVersionEvents
    {
    }

    [ComEventInterface(typeof(_DQuabevoVersionEvents), typeof(_DQuabevoVersionEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DQuabevoVersionEvents_Event
    {
    }
}
