/*
 * Tests the event providers against a fake that plays both a control's connection point container
 * and its connection point. Adding a handler to a provider event makes the provider look up its
 * interface's connection point and advise a new sink for that handler. The lookup happens once per
 * provider while any of its sinks is advised. Removing a handler unadvises its sink by cookie, and
 * Dispose unadvises the sinks still advised. The fake hands out cookies from 101 upward, so the
 * asserted cookie lists trace the order of the adds.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using AlraVan;
using Xunit;

/// <summary>
/// A control's connection point, as the event providers see it: it records what they look up,
/// advise and unadvise. Only a COM runtime creates the providers otherwise.
/// </summary>
class ConnectionPointDouble : UCOMIConnectionPointContainer, UCOMIConnectionPoint
{
    /// <summary>
    /// Interface ids asked for, one entry per FindConnectionPoint call, in call order.
    /// </summary>
    public readonly List<Guid> Found = new List<Guid>();
    /// <summary>
    /// Sinks still advised, keyed by cookie; Unadvise removes their entries.
    /// </summary>
    public readonly Dictionary<int, object> Advised = new Dictionary<int, object>();
    public readonly List<int> Unadvised = new List<int>();
    /// <summary>
    /// Last cookie handed out; Advise pre-increments it, so the first cookie is 101, the second
    /// 102, and so on.
    /// </summary>
    int next = 100;

    /// <summary>
    /// Hands back itself as the connection point, so every provider built on one double advises
    /// into the same Advised map.
    /// </summary>
    public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP) { Found.Add(riid); ppCP = this; }
    public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = ++next; Advised[next] = pUnkSink; }
    public void Unadvise(int dwCookie) { Unadvised.Add(dwCookie); Advised.Remove(dwCookie); }
    public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
    public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
    public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
    public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotSupportedException(); }
}

public class EventProviderTests
{
    [Fact]
    public void EachProviderAdvisesItsOwnInterfaceAndItsSinkCallsTheHandler()
    {
        // One double serves all five providers, so Found records their lookups in order of first
        // add and Advised ends up with ten sinks, one per handler added.
        var point = new ConnectionPointDouble();
        ((_DMMJBRadBtnEvents_Event)new _DMMJBRadBtnEvents_EventProvider(point)).LBClick += id => id + 1;
        ((_DMMJBTextBtnEvents_Event)new _DMMJBTextBtnEvents_EventProvider(point)).LBClick += id => id + 2;
        var push = (_DMMJBPushBtnEvents_Event)new _DMMJBPushBtnEvents_EventProvider(point);
        push.LBClick += id => id + 3;
        push.LBClickWithStateInfo += (id, state) => id + state;
        var label = (_DMMJBLabelEvents_Event)new _DMMJBLabelEvents_EventProvider(point);
        label.LBClick += id => id + 4;
        label.DoubleClick += id => id + 5;
        var slider = (_DMMJBSliderEvents_Event)new _DMMJBSliderEvents_EventProvider(point);
        slider.ClickLevel += (id, level) => id + level;
        slider.MouseDown += (id, level) => id * level;
        slider.MouseMove += (id, level) => id - level;
        slider.MouseUp += (id, level) => id * 100 + level;
        // Maps each looked-up id back to the interface in the library assembly with that GUID;
        // five entries for ten handlers show each provider looked up its own interface only on its
        // first add.
        Assert.Equal(new[] { typeof(_DMMJBRadBtnEvents), typeof(_DMMJBTextBtnEvents), typeof(_DMMJBPushBtnEvents), typeof(_DMMJBLabelEvents), typeof(_DMMJBSliderEvents) },
                     point.Found.ConvertAll(iid => Array.Find(typeof(_DMMJBRadBtnEvents).Assembly.GetTypes(), t => t.IsInterface && t.GUID == iid)));
        // The indexes below follow the order of the adds above, so this relies on the values
        // coming back in the order they were advised.
        var sinks = new List<object>(point.Advised.Values);
        Assert.Equal(11, ((_DMMJBRadBtnEvents)sinks[0]).LBClick(10));
        Assert.Equal(12, ((_DMMJBTextBtnEvents)sinks[1]).LBClick(10));
        Assert.Equal(13, ((_DMMJBPushBtnEvents)sinks[2]).LBClick(10));
        // sinks[2] was advised for LBClick only, so its LBClickWithStateInfo has no handler and
        // returns 0; the state handler sits on sinks[3], giving 10 + 1 = 11.
        Assert.Equal(0, ((_DMMJBPushBtnEvents)sinks[2]).LBClickWithStateInfo(10, 1));
        Assert.Equal(11, ((_DMMJBPushBtnEvents)sinks[3]).LBClickWithStateInfo(10, 1));
        Assert.Equal(14, ((_DMMJBLabelEvents)sinks[4]).LBClick(10));
        Assert.Equal(15, ((_DMMJBLabelEvents)sinks[5]).DoubleClick(10));
        // Slider traces with id 10 and level 2: 10 + 2 = 12, 10 * 2 = 20, 10 - 2 = 8, 10 * 100 + 2
        // = 1002.
        Assert.Equal(new[] { 12, 20, 8, 1002 }, new[] {
            ((_DMMJBSliderEvents)sinks[6]).ClickLevel(10, 2), ((_DMMJBSliderEvents)sinks[7]).MouseDown(10, 2),
            ((_DMMJBSliderEvents)sinks[8]).MouseMove(10, 2), ((_DMMJBSliderEvents)sinks[9]).MouseUp(10, 2) });
    }

    [Fact]
    public void RemoveTakesTheFirstMatchAndTheLastRemoveDropsTheConnectionPoint()
    {
        var point = new ConnectionPointDouble();
        var label = (_DMMJBLabelEvents_Event)new _DMMJBLabelEvents_EventProvider(point);
        _DMMJBLabelEvents_LBClickEventHandler click = id => id;
        _DMMJBLabelEvents_DoubleClickEventHandler doubleClick = id => id;
        // The three adds get cookies 101 (LBClick), 102 (DoubleClick) and 103 (LBClick again); the
        // same delegate added twice is advised twice.
        label.LBClick += click;
        label.DoubleClick += doubleClick;
        label.LBClick += click;
        // The provider keeps the connection point between adds, so three adds made one lookup.
        Assert.Single(point.Found);
        // With the same delegate advised under 101 and 103, removal unadvises the earlier one,
        // 101.
        label.LBClick -= click;
        Assert.Equal(new[] { 101 }, point.Unadvised);
        label.LBClick -= click;
        label.DoubleClick -= doubleClick;
        // Removals go by the handler removed, not by cookie order: the second LBClick sink (103)
        // goes before DoubleClick's (102).
        Assert.Equal(new[] { 101, 103, 102 }, point.Unadvised);
        // No DoubleClick handler is left, so this removal has no match.
        label.DoubleClick -= doubleClick;
        // All sinks are gone, so the provider has dropped its connection point and this add looks
        // it up again, making a second Found entry.
        label.LBClick += click;
        Assert.Equal(2, point.Found.Count);
    }

    [Fact]
    public void RemoveWithNoHandlerAddedChangesNothing()
    {
        // Each lambda here is a new delegate that was never added, so none can match.
        var point = new ConnectionPointDouble();
        ((_DMMJBRadBtnEvents_Event)new _DMMJBRadBtnEvents_EventProvider(point)).LBClick -= id => id;
        ((_DMMJBTextBtnEvents_Event)new _DMMJBTextBtnEvents_EventProvider(point)).LBClick -= id => id;
        var push = (_DMMJBPushBtnEvents_Event)new _DMMJBPushBtnEvents_EventProvider(point);
        push.LBClick -= id => id;
        push.LBClickWithStateInfo -= (id, state) => id;
        var label = (_DMMJBLabelEvents_Event)new _DMMJBLabelEvents_EventProvider(point);
        label.LBClick -= id => id;
        label.DoubleClick -= id => id;
        var slider = (_DMMJBSliderEvents_Event)new _DMMJBSliderEvents_EventProvider(point);
        slider.ClickLevel -= (id, level) => id;
        slider.MouseDown -= (id, level) => id;
        slider.MouseMove -= (id, level) => id;
        slider.MouseUp -= (id, level) => id;
        // A removal with no match neither looks up the connection point nor unadvises anything.
        Assert.Empty(point.Found);
        Assert.Empty(point.Unadvised);
    }

    [Fact]
    public void DisposeUnadvisesTheSinksStillAdvised()
    {
        var point = new ConnectionPointDouble();
        var provider = new _DMMJBSliderEvents_EventProvider(point);
        // Kept in a variable so that the very same delegate can be removed below.
        _DMMJBSliderEvents_MouseUpEventHandler up = (id, level) => level;
        ((_DMMJBSliderEvents_Event)provider).MouseUp += up;
        ((_DMMJBSliderEvents_Event)provider).MouseMove += (id, level) => level;
        ((_DMMJBSliderEvents_Event)provider).MouseUp -= up;
        // MouseUp's sink (101) was already unadvised, so Dispose unadvises only MouseMove's (102)
        // and does not repeat 101.
        provider.Dispose();
        Assert.Equal(new[] { 101, 102 }, point.Unadvised);
        Assert.Empty(point.Advised);
    }
}
