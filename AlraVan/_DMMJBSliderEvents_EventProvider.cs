/*
 * Routes four events, MouseMove, MouseUp, MouseDown and ClickLevel, from a COM object's
 * _DMMJBSliderEvents connection point to .NET handlers. All four add methods share one lazily
 * found connection point and one helper list. Each add advises its own sink helper and sets only
 * the delegate field for its event. Each remove scans the shared list for the first helper whose
 * field for that event equals the handler, then removes it and unadvises it by cookie. When a
 * remove empties the list, whichever event it was for, the connection point and list go back to
 * null.
 */
namespace AlraVan
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;
    using System.Threading;

    internal sealed partial class _DMMJBSliderEvents_EventProvider : _DMMJBSliderEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Mixes helpers of all four events in one list; the count read by every remove covers them
        /// all.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Runs only when the connection point is null, so it replaces any earlier list with a
        /// fresh empty one.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pPoint = null;
            Guid uuid = typeof(_DMMJBSliderEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref uuid, out pPoint);
            this.m_ConnectionPoint = pPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_MouseMove(_DMMJBSliderEvents_MouseMoveEventHandler eventHandler)
        {
            // Taking the lock before the null check means only one caller can find the connection
            // point null and run Init; otherwise a second Init could replace the list holding the
            // first caller's helper.
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBSliderEvents_SinkHelper helper = new _DMMJBSliderEvents_SinkHelper();
                int num = 0;
                this.m_ConnectionPoint.Advise(helper, out num);
                helper.m_dwCookie = num;
                // Only m_MouseMoveDelegate is set, so this helper is skipped by every remove
                // except remove_MouseMove.
                helper.m_MouseMoveDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_MouseMove(_DMMJBSliderEvents_MouseMoveEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBSliderEvents_SinkHelper helper = (_DMMJBSliderEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    // A helper added for MouseUp, MouseDown or ClickLevel has a null MouseMove
                    // field and fails the first test without calling Equals.
                    if ((helper.m_MouseMoveDelegate != null) && helper.m_MouseMoveDelegate.Equals(eventHandler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // The reset depends on the total count, not on this event's share: with
                        // one MouseMove and one MouseUp helper, removing the MouseMove one sees
                        // count 2 and keeps the connection for MouseUp.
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

        public void add_MouseUp(_DMMJBSliderEvents_MouseUpEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBSliderEvents_SinkHelper helper = new _DMMJBSliderEvents_SinkHelper();
                int num = 0;
                this.m_ConnectionPoint.Advise(helper, out num);
                helper.m_dwCookie = num;
                helper.m_MouseUpDelegate = eventHandler;
                // The helper joins the list only after Advise returns, so a listed helper holds
                // the cookie of a connection that Advise made.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_MouseUp(_DMMJBSliderEvents_MouseUpEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBSliderEvents_SinkHelper helper = (_DMMJBSliderEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_MouseUpDelegate != null) && helper.m_MouseUpDelegate.Equals(eventHandler))
                    {
                        // The list entry is removed before Unadvise, and the method returns right
                        // after, so the stale count is never used to index the shorter list.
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

        public void add_MouseDown(_DMMJBSliderEvents_MouseDownEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBSliderEvents_SinkHelper helper = new _DMMJBSliderEvents_SinkHelper();
                int num = 0;
                // Two adds of the same MouseDown handler give two helpers with different cookies;
                // each remove_MouseDown takes out the earliest one.
                this.m_ConnectionPoint.Advise(helper, out num);
                helper.m_dwCookie = num;
                helper.m_MouseDownDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_MouseDown(_DMMJBSliderEvents_MouseDownEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBSliderEvents_SinkHelper helper = (_DMMJBSliderEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_MouseDownDelegate != null) && helper.m_MouseDownDelegate.Equals(eventHandler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            // After this, m_aEventSinkHelpers is null, which the count expression
                            // at the top of every remove treats as zero.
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

        public void add_ClickLevel(_DMMJBSliderEvents_ClickLevelEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBSliderEvents_SinkHelper helper = new _DMMJBSliderEvents_SinkHelper();
                int num = 0;
                this.m_ConnectionPoint.Advise(helper, out num);
                helper.m_dwCookie = num;
                // ClickLevel handlers are stored like the mouse handlers; the helper's ClickLevel
                // field is the only one set.
                helper.m_ClickLevelDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ClickLevel(_DMMJBSliderEvents_ClickLevelEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBSliderEvents_SinkHelper helper = (_DMMJBSliderEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    // Equals on delegates compares target and method, so removing with a fresh
                    // delegate for the same method and object still finds the helper.
                    if ((helper.m_ClickLevelDelegate != null) && helper.m_ClickLevelDelegate.Equals(eventHandler))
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

        public _DMMJBSliderEvents_EventProvider(object RCWObj)
        {
            // Stores the object cast to a container; Init uses it the first time any of the four
            // events gets a handler.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) RCWObj;
        }

        public void Dispose()
        {
            // Calls the finalizer body directly, then suppresses it so the garbage collector does
            // not repeat the cleanup.
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
