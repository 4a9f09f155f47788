/*
 * Links .NET handlers for LBClickWithStateInfo and LBClick to a COM object's _DMMJBPushBtnEvents
 * connection point. Both events share one connection point and one list of sink helpers, each
 * helper holding a single handler in the field for its own event. The connection point is looked
 * up on the first add. It is released, together with the list, when the last helper of either
 * event is removed.
 */
namespace AlraVan
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;
    using System.Threading;

    internal sealed partial class _DMMJBPushBtnEvents_EventProvider : _DMMJBPushBtnEvents_Event, IDisposable
    {
        /// <summary>
        /// Set from the constructor argument and read only by Init.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint pPoint = null;
            Guid uuid = typeof(_DMMJBPushBtnEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref uuid, out pPoint);
            this.m_ConnectionPoint = pPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_LBClickWithStateInfo(_DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // A new helper and a new COM connection are made per call, so adding the same
                // handler twice yields two cookies and needs two removes.
                _DMMJBPushBtnEvents_SinkHelper helper = new _DMMJBPushBtnEvents_SinkHelper();
                int num = 0;
                this.m_ConnectionPoint.Advise(helper, out num);
                helper.m_dwCookie = num;
                helper.m_LBClickWithStateInfoDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LBClickWithStateInfo(_DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                // The bound is taken once; this works because the loop returns straight after its
                // single RemoveAt, so it never indexes the shortened list.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBPushBtnEvents_SinkHelper helper = (_DMMJBPushBtnEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    // Only this event's field is tested, so helpers added through add_LBClick,
                    // whose field here is null, are skipped; Equals matches delegates with the
                    // same target and method.
                    if ((helper.m_LBClickWithStateInfoDelegate != null) && helper.m_LBClickWithStateInfoDelegate.Equals(eventHandler))
                    {
                        // With helpers A, B, C and B matching: count is 3, i is 1, B leaves the
                        // list and is unadvised, A and C stay, and nothing is reset since count is
                        // above 1.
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

        public void add_LBClick(_DMMJBPushBtnEvents_LBClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBPushBtnEvents_SinkHelper helper = new _DMMJBPushBtnEvents_SinkHelper();
                int num = 0;
                // If Advise throws, the exception propagates after the finally releases the lock,
                // and the helper is never added to the list.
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

        public void remove_LBClick(_DMMJBPushBtnEvents_LBClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBPushBtnEvents_SinkHelper helper = (_DMMJBPushBtnEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_LBClickDelegate != null) && helper.m_LBClickDelegate.Equals(eventHandler))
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

        /// <summary>
        /// Only casts the object; a wrong type throws InvalidCastException here, and no COM call
        /// happens until the first add.
        /// </summary>
        public _DMMJBPushBtnEvents_EventProvider(object RCWObj)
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
