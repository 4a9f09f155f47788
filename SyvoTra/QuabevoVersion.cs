namespace SyvoTra
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface: the default dispatch interface with the events, so that new creates
    /// QuabevoVersionClass.
    /// </summary>
    [ComImport]
    [Guid("CD4CFAB7-40B6-11d4-90F7-0050DAD889B1")]
    [CoClass(typeof(QuabevoVersionClass))]
    public interface QuabevoVersion : _DQuabevoVersion, _DQuabevoVersionEvents_Event
    {
    }
}
