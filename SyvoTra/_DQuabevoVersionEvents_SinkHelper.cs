/*
 * Internal event sink object that implements the event interface and holds one integer cookie.
 */
namespace SyvoTra
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DQuabevoVersionEvents_SinkHelper : _DQuabevoVersionEvents
    {

        public int m_dwCookie;

        internal _DQuabevoVersionEvents_SinkHelper()
        {
            // Starts at zero until a value is assigned.
            m_dwCookie = 0;
        }
    }
}
