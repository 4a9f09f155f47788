/*
 * Declares an imported COM class for a creatable, licensed control, with a CLSID, that implements
 * the dispatch interface and event interfaces. Its one method, GetVersion, returns a float through
 * dispatch ID 1.
 */
namespace SyvoTra
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport]
    [Guid("CD4CFAB9-40B6-11d4-90F7-0050DAD889B1")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("SyvoTra._DQuabevoVersionEvents\0\0")]
    public class QuabevoVersionClass : _DQuabevoVersion, QuabevoVersion, _DQuabevoVersionEvents_Event
    {
        [DispId(0x00000001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig]
        virtual public extern float GetVersion();
    }
}
