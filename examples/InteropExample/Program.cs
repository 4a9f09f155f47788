// Creates the wrappers of the ActiveX controls, attaches handlers and plays the control's part:
// it raises each event through the wrapper's event multicaster, the sink that a control calls.
// No control is hosted here, so a property read then throws InvalidActiveXStateException.
using System;
using System.Windows.Forms;
using AxAlraVan;
using AxSyvoTra;

/// <summary>
/// Subscribes one handler to each event on each wrapper. It then calls the multicaster methods
/// directly with fixed resource ids and levels, and prints what each handler returns, which is the
/// value the control would receive.
/// </summary>
static class Program
{
    /// <summary>
    /// Called after the handler has printed its own line, so each report follows the event it
    /// describes.
    /// </summary>
    static void Report(string fired, int returned)
    {
        Console.WriteLine("  and {0} went back to the control for {1}", returned, fired);
    }

    static void Main()
    {
        var push = new PushButtonHost();
        var radio = new RadioButtonHost();
        var text = new AxQUABEVOTextBtn();
        var label = new AxQUABEVOLabel();
        var slider = new AxQUABEVOSlider();
        var version = new AxQuabevoVersion();

        push.LBClick += (sender, e) => { Console.WriteLine("PushButtonHost.LBClick: resID {0}", e.resID); return 1; };
        // Returns the state as the result, so the call below that passes state 1 reports 1.
        push.LBClickWithStateInfo += (sender, e) => { Console.WriteLine("PushButtonHost.LBClickWithStateInfo: resID {0}, state {1}", e.resID, e.state); return e.state; };
        // Echoes the resource id, so the LBClick(201) call below reports 201.
        radio.LBClick += (sender, e) => { Console.WriteLine("RadioButtonHost.LBClick: resID {0}", e.resID); return e.resID; };
        text.LBClick += (sender, e) => { Console.WriteLine("AxQUABEVOTextBtn.LBClick: resID {0}", e.resID); return 1; };
        label.LBClick += (sender, e) => { Console.WriteLine("AxQUABEVOLabel.LBClick: nResID {0}", e.nResID); return 1; };
        label.DoubleClickEvent += (sender, e) => { Console.WriteLine("AxQUABEVOLabel.DoubleClickEvent: nResID {0}", e.nResID); return 2; };
        // Returns the level, so ClickLevel(501, 7) reports 7. The three mouse handlers return 1
        // whatever level they get.
        slider.ClickLevel += (sender, e) => { Console.WriteLine("AxQUABEVOSlider.ClickLevel: nResID {0}, level {1}", e.nResID, e.level); return e.level; };
        slider.MouseDownEvent += (sender, e) => { Console.WriteLine("AxQUABEVOSlider.MouseDownEvent: nResID {0}, level {1}", e.nResID, e.nLevel); return 1; };
        slider.MouseMoveEvent += (sender, e) => { Console.WriteLine("AxQUABEVOSlider.MouseMoveEvent: nResID {0}, level {1}", e.nResID, e.nLevel); return 1; };
        slider.MouseUpEvent += (sender, e) => { Console.WriteLine("AxQUABEVOSlider.MouseUpEvent: nResID {0}, level {1}", e.nResID, e.nLevel); return 1; };

        // Kept in a variable because both push events go through the same sink. Each multicaster
        // forwards to the wrapper passed to its constructor.
        var pushSink = new AxQUABEVOPushBtnEventMulticaster(push);
        Report("LBClick", pushSink.LBClick(101));
        Report("LBClickWithStateInfo", pushSink.LBClickWithStateInfo(102, 1));
        Report("LBClick", new AxQUABEVORadBtnEventMulticaster(radio).LBClick(201));
        Report("LBClick", new AxQUABEVOTextBtnEventMulticaster(text).LBClick(301));
        var labelSink = new AxQUABEVOLabelEventMulticaster(label);
        Report("LBClick", labelSink.LBClick(401));
        Report("DoubleClick", labelSink.DoubleClick(402));
        var sliderSink = new AxQUABEVOSliderEventMulticaster(slider);
        Report("ClickLevel", sliderSink.ClickLevel(501, 7));
        Report("MouseDown", sliderSink.MouseDown(501, 3));
        Report("MouseMove", sliderSink.MouseMove(501, 4));
        Report("MouseUp", sliderSink.MouseUp(501, 5));
        // Only constructed. The version control's event interface declares no members, so nothing
        // is raised through this sink.
        new AxQuabevoVersionEventMulticaster(version);
        Console.WriteLine("AxQuabevoVersion raises no events.");

        // The catch prints the exception's type name and message, so the program ends normally
        // instead of with an unhandled exception.
        try
        {
            Console.WriteLine(push.ResID);
        }
        catch (AxHost.InvalidActiveXStateException e)
        {
            Console.WriteLine("Reading PushButtonHost.ResID with no control: {0}: {1}", e.GetType().Name, e.Message);
        }
    }
}
