/*
 * Tests the ActiveX wrappers without any control created behind them. Each test builds a wrapper
 * and its event multicaster, then calls the multicaster as a control calls its sink. The wrapper's
 * event then fires with the wrapper as sender and the arguments packed into event args. The sink
 * returns the last handler's result, or 0 when no handler is attached. Test parallelization is
 * turned off for the whole assembly.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using AxAlraVan;
using AxSyvoTra;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>
/// The wrappers run up to their own code here: the test plays the control, calling the wrapper's
/// event multicaster as a control calls its sink.
/// </summary>
public class WrapperTests
{
    [Fact]
    public void PushButtonRelaysBothClicksAndReturnsTheLastHandlersResult()
    {
        var push = new PushButtonHost();
        var sink = new AxQUABEVOPushBtnEventMulticaster(push);
        // With no handler attached, the sink returns 0 for each member.
        Assert.Equal(0, sink.LBClick(7));
        Assert.Equal(0, sink.LBClickWithStateInfo(7, 1));
        var seen = new List<string>();
        push.LBClick += (sender, e) => { seen.Add(sender == push ? "click " + e.resID : "?"); return 1; };
        push.LBClick += (sender, e) => 2;
        push.LBClickWithStateInfo += (sender, e) => { seen.Add(sender == push ? "state " + e.resID + " " + e.state : "?"); return 3; };
        // Both LBClick handlers run and the first records "click 7", but the value returned is the
        // last one's, 2.
        Assert.Equal(2, sink.LBClick(7));
        Assert.Equal(3, sink.LBClickWithStateInfo(8, 1));
        // The second LBClick handler records nothing, so the list holds one entry per event.
        Assert.Equal(new[] { "click 7", "state 8 1" }, seen);
    }

    [Fact]
    public void RadioGroupRelaysTheClickedButtonsId()
    {
        var radio = new RadioButtonHost();
        var sink = new AxQUABEVORadBtnEventMulticaster(radio);
        Assert.Equal(0, sink.LBClick(3));
        // The handler returns the id the sink passed in, so 3 shows the id arrived with the
        // wrapper as sender; a wrong sender would give -1.
        radio.LBClick += (sender, e) => sender == radio ? e.resID : -1;
        Assert.Equal(3, sink.LBClick(3));
    }

    [Fact]
    public void TextButtonRelaysItsClickUntilTheHandlerIsRemoved()
    {
        var text = new AxQUABEVOTextBtn();
        var sink = new AxQUABEVOTextBtnEventMulticaster(text);
        _DMMJBTextBtnEvents_LBClickEventHandler first = (sender, e) => sender == text ? e.resID : -1;
        _DMMJBTextBtnEvents_LBClickEventHandler last = (sender, e) => 9;
        text.LBClick += first;
        text.LBClick += last;
        // Both handlers run and the last-added one's 9 wins; after removing it the first answers
        // with the id 4, and with none left the sink falls back to 0.
        Assert.Equal(9, sink.LBClick(4));
        text.LBClick -= last;
        Assert.Equal(4, sink.LBClick(4));
        text.LBClick -= first;
        Assert.Equal(0, sink.LBClick(4));
    }

    [Fact]
    public void LabelRelaysClickAndDoubleClickToTheirOwnEvents()
    {
        var label = new AxQUABEVOLabel();
        var sink = new AxQUABEVOLabelEventMulticaster(label);
        Assert.Equal(0, sink.LBClick(5));
        Assert.Equal(0, sink.DoubleClick(5));
        label.LBClick += (sender, e) => sender == label ? e.nResID : -1;
        // The sink's DoubleClick raises the wrapper's DoubleClickEvent with the id as nResID: 6 +
        // 100 = 106.
        label.DoubleClickEvent += (sender, e) => sender == label ? e.nResID + 100 : -1;
        Assert.Equal(5, sink.LBClick(5));
        Assert.Equal(106, sink.DoubleClick(6));
    }

    [Fact]
    public void SliderRelaysEachEventWithItsLevel()
    {
        var slider = new AxQUABEVOSlider();
        var sink = new AxQUABEVOSliderEventMulticaster(slider);
        // All four sink members return 0 with no handlers, so their sum is 0.
        Assert.Equal(0, sink.ClickLevel(1, 2) + sink.MouseDown(1, 2) + sink.MouseMove(1, 2) + sink.MouseUp(1, 2));
        slider.ClickLevel += (sender, e) => sender == slider ? e.nResID * 10 + e.level : -1;
        slider.MouseDownEvent += (sender, e) => sender == slider ? e.nResID * 20 + e.nLevel : -1;
        slider.MouseMoveEvent += (sender, e) => sender == slider ? e.nResID * 30 + e.nLevel : -1;
        slider.MouseUpEvent += (sender, e) => sender == slider ? e.nResID * 40 + e.nLevel : -1;
        // With id 1: 1 * 10 + 2 = 12, 1 * 20 + 3 = 23, 1 * 30 + 4 = 34, 1 * 40 + 5 = 45;
        // ClickLevel's args name the level "level", the mouse events' args "nLevel".
        Assert.Equal(new[] { 12, 23, 34, 45 }, new[] { sink.ClickLevel(1, 2), sink.MouseDown(1, 3), sink.MouseMove(1, 4), sink.MouseUp(1, 5) });
    }

    [Fact]
    public void TextAndBackColorAreKeptOnTheWrapperWithoutAControl()
    {
        // Both values are kept on the wrapper itself and read back with no control behind it.
        var text = new AxQUABEVOTextBtn { Text = "Play", BackColor = Color.Red };
        Assert.Equal("Play", text.Text);
        Assert.Equal(Color.Red, text.BackColor);
    }

    [Fact]
    public void MembersThrowInvalidActiveXStateWithoutAControl()
    {
        // Property gets, property sets and method calls each throw
        // AxHost.InvalidActiveXStateException when the wrapper has no control.
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => new PushButtonHost().ResID);
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => new RadioButtonHost().NumBtns = 3);
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => new RadioButtonHost().Ctlget_Bottom(0));
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => new AxQUABEVOTextBtn().TextFont);
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => new AxQuabevoVersion().GetVersion());
    }
}
