/*
 * Wraps a COM connection point container for the event interface. The constructor stores the
 * container. Init must run before the connection point or helper list is used.
 */
namespace SyvoTra
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Collections;

    internal sealed partial class _DQuabevoVersionEvents_EventProvider : _DQuabevoVersionEvents_Event, IDisposable
    {
        /// <summary>
        /// Cast from the RCW passed to the constructor, and never null after construction.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Stays null until Init creates an empty list.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        private void Init()
        {
            UCOMIConnectionPoint pPoint;
            // Interface ID of the event interface. It must match exactly, or no connection point
            // is found.
            Guid uuid = typeof(_DQuabevoVersionEvents).GUID;

            // Asks the container for the event interface's connection point.
            m_ConnectionPointContainer.FindConnectionPoint(ref uuid, out pPoint);
            m_ConnectionPoint = pPoint;

            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public _DQuabevoVersionEvents_EventProvider(Object RCWOfConnectionPointContainer)
        {
            // The cast throws InvalidCastException if the object does not implement the container
            // interface.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)RCWOfConnectionPointContainer;
        }

        public void Dispose()
        {
            // Runs finalization through reflection, then SuppressFinalize keeps the garbage
            // collector from repeating it.
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}
