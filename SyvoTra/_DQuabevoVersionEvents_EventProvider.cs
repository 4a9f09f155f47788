namespace SyvoTra
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Collections;

    internal sealed partial class _DQuabevoVersionEvents_EventProvider : _DQuabevoVersionEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        private void Init()
        {
            UCOMIConnectionPoint tmp;
            Guid g;
            // Interface ID of the event interface, given in Guid byte order. It must match
            // exactly, or no connection point is found.
            g = new Guid(new byte[] {
                                        0xb8,
                                        0xfa,
                                        0x4c,
                                        0xcd,
                                        0xb6,
                                        0x40,
                                        0xd4,
                                        0x11,
                                        0x90,
                                        0xf7,
                                        0x00,
                                        0x50,
                                        0xda,
                                        0xd8,
                                        0x89,
                                        0xb1
                                    } );


            // FindConnectionPoint throws a COMException if the container has no point for this ID.
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
            m_ConnectionPoint = (UCOMIConnectionPoint)tmp;

            // The sink list is created only after the connection point lookup succeeds.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public _DQuabevoVersionEvents_EventProvider(Object RCWOfConnectionPointContainer)
        {
            // The cast throws InvalidCastException if the object is not a connection point
            // container.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)RCWOfConnectionPointContainer;
        }

        public void Dispose()
        {
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            // Finalization is suppressed after the manual run so it does not happen twice.
            System.GC.SuppressFinalize(this);
        }
    }
}
