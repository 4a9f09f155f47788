/*
 * Forwards the single LBClick event of a COM object's _DMMJBRadBtnEvents connection point to .NET
 * handlers. Each add connects one sink helper per handler, finding the connection point on first
 * use. Each remove disconnects the first matching helper and drops the connection point and list
 * once none remain.
 */
namespace AlraVan
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;
    using System.Threading;

    internal sealed partial class _DMMJBRadBtnEvents_EventProvider : _DMMJBRadBtnEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// FindConnectionPoint takes the interface GUID by ref, as its interop signature requires,
        /// and returns the point through pPoint.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pPoint = null;
            Guid uuid = typeof(_DMMJBRadBtnEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref uuid, out pPoint);
            this.m_ConnectionPoint = pPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_LBClick(_DMMJBRadBtnEvents_LBClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                // The connection point is null both before the first add and after the last
                // remove, so this check covers both cases.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DMMJBRadBtnEvents_SinkHelper helper = new _DMMJBRadBtnEvents_SinkHelper();
                int num = 0;
                this.m_ConnectionPoint.Advise(helper, out num);
                // The cookie is copied onto the helper before it is listed, so each listed helper
                // can be unadvised on its own.
                helper.m_dwCookie = num;
                helper.m_LBClickDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LBClick(_DMMJBRadBtnEvents_LBClickEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DMMJBRadBtnEvents_SinkHelper helper = (_DMMJBRadBtnEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_LBClickDelegate != null) && helper.m_LBClickDelegate.Equals(eventHandler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Because LBClick is the only event here, count 1 means the handler just
                        // removed was the last connection of any kind.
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

        public _DMMJBRadBtnEvents_EventProvider(object RCWObj)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) RCWObj;
        }

        public void Dispose()
        {
            // Finalize runs first, then SuppressFinalize stops the garbage collector from calling
            // it again for this object.
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
