/*
 * Hooks .NET handlers for the LBClick event of a COM object's _DMMJBTextBtnEvents connection
 * point. Each add connects one helper per handler and each remove disconnects one. The connection
 * point is found on the first add and released when the last handler goes.
 */
namespace AlraVan
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;
    using System.Threading;

    internal sealed partial class _DMMJBTextBtnEvents_EventProvider : _DMMJBTextBtnEvents_Event, IDisposable
    {
        /// <summary>
        /// Kept for the provider's whole life so Init can run again after a full removal.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint pPoint = null;
            // The GUID associated with the _DMMJBTextBtnEvents type; the COM object must offer a
            // connection point for that interface ID.
            Guid uuid = typeof(_DMMJBTextBtnEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref uuid, out pPoint);
            this.m_ConnectionPoint = pPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_LBClick(_DMMJBTextBtnEvents_LBClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBTextBtnEvents_SinkHelper helper = new _DMMJBTextBtnEvents_SinkHelper();
                int num = 0;
                this.m_ConnectionPoint.Advise(helper, out num);
                helper.m_dwCookie = num;
                helper.m_LBClickDelegate = eventHandler;
                // Helpers stay in add order, which decides which one a remove finds first when the
                // same handler was added more than once.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LBClick(_DMMJBTextBtnEvents_LBClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBTextBtnEvents_SinkHelper helper = (_DMMJBTextBtnEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    // A null handler never matches, since Equals with null is false, so the call
                    // returns without changing anything.
                    if ((helper.m_LBClickDelegate != null) && helper.m_LBClickDelegate.Equals(eventHandler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            // Reached only when this was the single handler left; the next
                            // add_LBClick then finds the connection point again.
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

        public _DMMJBTextBtnEvents_EventProvider(object RCWObj)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) RCWObj;
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
