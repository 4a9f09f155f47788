/*
 * Connects .NET handlers for the LBClick and DoubleClick events to a COM object through its
 * connection point. The constructor only keeps the object as a connection point container, and the
 * first add looks up the connection point and creates the helper list in Init. Each add advises
 * one new sink helper carrying one handler and stores it. Each remove unadvises and drops the
 * first helper whose handler matches. When the last helper goes, the connection point and list are
 * both reset to null, so a later add runs Init again.
 */
namespace AlraVan
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;
    using System.Threading;

    internal sealed partial class _DMMJBLabelEvents_EventProvider : _DMMJBLabelEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One helper per added handler, in the order added; null before the first add and after
        /// the last remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point whose interface ID is the GUID of _DMMJBLabelEvents and
        /// pairs it with a new empty helper list.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pPoint = null;
            Guid uuid = typeof(_DMMJBLabelEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref uuid, out pPoint);
            this.m_ConnectionPoint = pPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_LBClick(_DMMJBLabelEvents_LBClickEventHandler eventHandler)
        {
            // Locking on this instance keeps adds and removes on one provider from interleaving
            // while they read and reset the shared fields.
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBLabelEvents_SinkHelper helper = new _DMMJBLabelEvents_SinkHelper();
                int num = 0;
                // Advise hands out the cookie for this connection; it is stored on the helper
                // because Unadvise needs it to end the same connection.
                this.m_ConnectionPoint.Advise(helper, out num);
                helper.m_dwCookie = num;
                helper.m_LBClickDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LBClick(_DMMJBLabelEvents_LBClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                // A null list means nothing is connected, so count is 0 and the call does nothing.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBLabelEvents_SinkHelper helper = (_DMMJBLabelEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_LBClickDelegate != null) && helper.m_LBClickDelegate.Equals(eventHandler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // count was taken before RemoveAt, so 1 means the list is now empty: add
                        // one handler and remove it, count is 1, and both fields go back to null.
                        if (count <= 1)
                        {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DoubleClick(_DMMJBLabelEvents_DoubleClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBLabelEvents_SinkHelper helper = new _DMMJBLabelEvents_SinkHelper();
                int num = 0;
                this.m_ConnectionPoint.Advise(helper, out num);
                helper.m_dwCookie = num;
                helper.m_DoubleClickDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DoubleClick(_DMMJBLabelEvents_DoubleClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBLabelEvents_SinkHelper helper = (_DMMJBLabelEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_DoubleClickDelegate != null) && helper.m_DoubleClickDelegate.Equals(eventHandler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public _DMMJBLabelEvents_EventProvider(object RCWObj)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) RCWObj;
        }

        /// <summary>
        /// Calls Finalize directly, then GC.SuppressFinalize so the garbage collector does not run
        /// the finalizer a second time.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
