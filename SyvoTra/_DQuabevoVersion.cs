/*
 * Declares a hidden IDispatch interface. Callers reach GetVersion by dispatch ID 1, and
 * PreserveSig keeps its float return as declared.
 */
namespace SyvoTra
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport]
    [Guid("CD4CFAB7-40B6-11d4-90F7-0050DAD889B1")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DQuabevoVersion
    {
        [DispId(0x00000001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig]
        float GetVersion();
    }
}
