/*
 * Lets managed code receive control events through five sink helper classes and tidy them up
 * through five matching event providers. Each sink helper implements one event interface, and each
 * of its event methods passes its arguments to the matching delegate field when one is set, or
 * returns 0 when none is. Each provider implements its events explicitly and passes every add or
 * remove to its own add_ and remove_ methods. A provider's Finalize takes its own lock, then hands
 * its connection point, its helper list and a cookie-reading lambda to
 * EventProviderCleanup.Unadvise.
 */
using System.Runtime.InteropServices;

namespace AlraVan
{
    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so COM callers reach the
    /// helper only through the event interface it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DMMJBRadBtnEvents_SinkHelper : _DMMJBRadBtnEvents
    {
        /// <summary>
        /// LBClick calls this delegate; while it is null, each click is accepted and answered with
        /// 0.
        /// </summary>
        public _DMMJBRadBtnEvents_LBClickEventHandler m_LBClickDelegate;
        /// <summary>
        /// EventProviderCleanup passes this value to Unadvise for this helper; it stays 0 from the
        /// constructor until something else assigns it.
        /// </summary>
        public int m_dwCookie;
        public int LBClick(int a)
        {
            // For example, LBClick(3) returns whatever the delegate returns for 3, or 0 when no
            // delegate is set.
            if (this.m_LBClickDelegate != null)
            {
                return this.m_LBClickDelegate(a);
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Only code in this assembly can create helpers; these assignments match the field
        /// defaults, so a new helper answers every event with 0.
        /// </summary>
        internal _DMMJBRadBtnEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_LBClickDelegate = null;
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DMMJBTextBtnEvents_SinkHelper : _DMMJBTextBtnEvents
    {
        /// <summary>
        /// This interface's LBClick takes a short where the radio-button one takes an int, so the
        /// two delegate types cannot stand in for each other.
        /// </summary>
        public _DMMJBTextBtnEvents_LBClickEventHandler m_LBClickDelegate;
        public int m_dwCookie;
        public int LBClick(short a)
        {
            if (this.m_LBClickDelegate != null)
            {
                return this.m_LBClickDelegate(a);
            }
            else
            {
                return 0;
            }
        }

        internal _DMMJBTextBtnEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_LBClickDelegate = null;
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DMMJBSliderEvents_SinkHelper : _DMMJBSliderEvents
    {
        /// <summary>
        /// Each of the four events has its own delegate, so setting a handler for one leaves the
        /// other three answering 0.
        /// </summary>
        public _DMMJBSliderEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DMMJBSliderEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _DMMJBSliderEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DMMJBSliderEvents_ClickLevelEventHandler m_ClickLevelDelegate;
        public int m_dwCookie;
        /// <summary>
        /// Both arguments are passed through unchanged and in the same order; nothing here reads
        /// their meaning.
        /// </summary>
        public int MouseMove(short a, short b)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                return this.m_MouseMoveDelegate(a, b);
            }
            else
            {
                return 0;
            }
        }

        public int MouseUp(short a, short b)
        {
            if (this.m_MouseUpDelegate != null)
            {
                return this.m_MouseUpDelegate(a, b);
            }
            else
            {
                return 0;
            }
        }

        public int MouseDown(short a, short b)
        {
            if (this.m_MouseDownDelegate != null)
            {
                return this.m_MouseDownDelegate(a, b);
            }
            else
            {
                return 0;
            }
        }

        public int ClickLevel(short a, short b)
        {
            if (this.m_ClickLevelDelegate != null)
            {
                return this.m_ClickLevelDelegate(a, b);
            }
            else
            {
                return 0;
            }
        }

        internal _DMMJBSliderEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_MouseMoveDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_ClickLevelDelegate = null;
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DMMJBPushBtnEvents_SinkHelper : _DMMJBPushBtnEvents
    {
        /// <summary>
        /// The two click events go to separate delegates, so a handler on LBClick is not called for
        /// LBClickWithStateInfo, and the reverse holds too.
        /// </summary>
        public _DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler m_LBClickWithStateInfoDelegate;
        public _DMMJBPushBtnEvents_LBClickEventHandler m_LBClickDelegate;
        public int m_dwCookie;
        public int LBClickWithStateInfo(int a, short b)
        {
            if (this.m_LBClickWithStateInfoDelegate != null)
            {
                return this.m_LBClickWithStateInfoDelegate(a, b);
            }
            else
            {
                return 0;
            }
        }

        public int LBClick(int a)
        {
            if (this.m_LBClickDelegate != null)
            {
                return this.m_LBClickDelegate(a);
            }
            else
            {
                return 0;
            }
        }

        internal _DMMJBPushBtnEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_LBClickWithStateInfoDelegate = null;
            this.m_LBClickDelegate = null;
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DMMJBLabelEvents_SinkHelper : _DMMJBLabelEvents
    {
        public _DMMJBLabelEvents_LBClickEventHandler m_LBClickDelegate;
        /// <summary>
        /// Single and double clicks each have their own delegate, so a label handling only LBClick
        /// answers every DoubleClick with 0.
        /// </summary>
        public _DMMJBLabelEvents_DoubleClickEventHandler m_DoubleClickDelegate;
        public int m_dwCookie;
        public int LBClick(short a)
        {
            if (this.m_LBClickDelegate != null)
            {
                return this.m_LBClickDelegate(a);
            }
            else
            {
                return 0;
            }
        }

        public int DoubleClick(short a)
        {
            if (this.m_DoubleClickDelegate != null)
            {
                return this.m_DoubleClickDelegate(a);
            }
            else
            {
                return 0;
            }
        }

        internal _DMMJBLabelEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_LBClickDelegate = null;
            this.m_DoubleClickDelegate = null;
        }
    }
}

#pragma warning disable 465 // Finalize is the method that Dispose calls, as in an imported interop assembly.
namespace AlraVan
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    /// <summary>
    /// All five providers' Finalize methods use this one loop, and each passes a lambda that casts
    /// the helper to its own type to read the cookie.
    /// </summary>
    internal static class EventProviderCleanup
    {
        /// <summary>
        /// Unadvises every sink helper still advised, by the cookie that each holds. Called from a
        /// provider's Finalize under its lock; like a finalizer, it never throws.
        /// </summary>
        internal static void Unadvise(UCOMIConnectionPoint point, ArrayList helpers, Func<object, int> cookie)
        {
            // Any exception ends the loop at that helper, so helpers after it stay advised, and
            // the exception is dropped. If point is non-null and helpers is null, the
            // NullReferenceException is caught in the same way.
            try
            {
                // With no connection point, nothing is unadvised and the helper list is not read
                // at all.
                if (point != null)
                {
                    foreach (object helper in helpers)
                    {
                        // If the list holds an object of some other type, the cookie lambda throws
                        // InvalidCastException, and that stops the loop like any other failure.
                        point.Unadvise(cookie(helper));
                    }
                }
            }
            catch (Exception)
            {
            }
        }
    }

    internal sealed partial class _DMMJBRadBtnEvents_EventProvider
    {
        /// <summary>
        /// Because this is an explicit implementation, the event is reachable only through the
        /// interface, and it shares one code path with direct add_LBClick and remove_LBClick calls.
        /// </summary>
        event _DMMJBRadBtnEvents_LBClickEventHandler _DMMJBRadBtnEvents_Event.LBClick
        {
            add { this.add_LBClick(value); }
            remove { this.remove_LBClick(value); }
        }

        /// <summary>
        /// This is an ordinary public method, not a C# destructor, so the runtime's finalization
        /// never calls it; it runs only when called.
        /// </summary>
        public void Finalize()
        {
            // Holding the provider's monitor keeps other code that locks on the same provider from
            // changing the helper list while it is enumerated. A change during enumeration would
            // make the ArrayList enumerator throw, and the cleanup would swallow that exception.
            lock (this)
            {
                // The cast has to name this provider's own helper type, since each helper type
                // declares its own m_dwCookie.
                EventProviderCleanup.Unadvise(this.m_ConnectionPoint, this.m_aEventSinkHelpers, helper => ((_DMMJBRadBtnEvents_SinkHelper)helper).m_dwCookie);
            }
        }
    }

    internal sealed partial class _DMMJBTextBtnEvents_EventProvider
    {
        event _DMMJBTextBtnEvents_LBClickEventHandler _DMMJBTextBtnEvents_Event.LBClick
        {
            add { this.add_LBClick(value); }
            remove { this.remove_LBClick(value); }
        }

        public void Finalize()
        {
            lock (this)
            {
                // As in the other providers, the helper list is expected to hold only
                // _DMMJBTextBtnEvents_SinkHelper objects.
                EventProviderCleanup.Unadvise(this.m_ConnectionPoint, this.m_aEventSinkHelpers, helper => ((_DMMJBTextBtnEvents_SinkHelper)helper).m_dwCookie);
            }
        }
    }

    internal sealed partial class _DMMJBSliderEvents_EventProvider
    {
        /// <summary>
        /// Each of the four slider events maps to its own add_ and remove_ pair, so subscribing to
        /// one does not touch the others.
        /// </summary>
        event _DMMJBSliderEvents_MouseMoveEventHandler _DMMJBSliderEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event _DMMJBSliderEvents_MouseUpEventHandler _DMMJBSliderEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event _DMMJBSliderEvents_MouseDownEventHandler _DMMJBSliderEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event _DMMJBSliderEvents_ClickLevelEventHandler _DMMJBSliderEvents_Event.ClickLevel
        {
            add { this.add_ClickLevel(value); }
            remove { this.remove_ClickLevel(value); }
        }

        public void Finalize()
        {
            lock (this)
            {
                // One cookie per helper is unadvised, however many of its four delegates are set.
                EventProviderCleanup.Unadvise(this.m_ConnectionPoint, this.m_aEventSinkHelpers, helper => ((_DMMJBSliderEvents_SinkHelper)helper).m_dwCookie);
            }
        }
    }

    internal sealed partial class _DMMJBPushBtnEvents_EventProvider
    {
        /// <summary>
        /// The two click events subscribe through separate method pairs, which match the two
        /// separate delegates in the push-button helper.
        /// </summary>
        event _DMMJBPushBtnEvents_LBClickWithStateInfoEventHandler _DMMJBPushBtnEvents_Event.LBClickWithStateInfo
        {
            add { this.add_LBClickWithStateInfo(value); }
            remove { this.remove_LBClickWithStateInfo(value); }
        }

        event _DMMJBPushBtnEvents_LBClickEventHandler _DMMJBPushBtnEvents_Event.LBClick
        {
            add { this.add_LBClick(value); }
            remove { this.remove_LBClick(value); }
        }

        public void Finalize()
        {
            lock (this)
            {
                // Helpers are unadvised in list order until the end of the list or the first
                // failure.
                EventProviderCleanup.Unadvise(this.m_ConnectionPoint, this.m_aEventSinkHelpers, helper => ((_DMMJBPushBtnEvents_SinkHelper)helper).m_dwCookie);
            }
        }
    }

    internal sealed partial class _DMMJBLabelEvents_EventProvider
    {
        /// <summary>
        /// Single and double clicks subscribe through separate add_ and remove_ pairs.
        /// </summary>
        event _DMMJBLabelEvents_LBClickEventHandler _DMMJBLabelEvents_Event.LBClick
        {
            add { this.add_LBClick(value); }
            remove { this.remove_LBClick(value); }
        }

        event _DMMJBLabelEvents_DoubleClickEventHandler _DMMJBLabelEvents_Event.DoubleClick
        {
            add { this.add_DoubleClick(value); }
            remove { this.remove_DoubleClick(value); }
        }

        public void Finalize()
        {
            lock (this)
            {
                // Once this returns, the connection point is told to drop each helper's cookie;
                // the helper list itself is not cleared here.
                EventProviderCleanup.Unadvise(this.m_ConnectionPoint, this.m_aEventSinkHelpers, helper => ((_DMMJBLabelEvents_SinkHelper)helper).m_dwCookie);
            }
        }
    }
}
#pragma warning restore 465
