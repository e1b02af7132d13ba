namespace WSESSIONLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interfaces: each names a component by the interfaces its class implements and adds
    /// no member. Where the component's default interface is known, the coclass interface carries
    /// its Guid, so a cast of a live component queries that interface.
    /// </summary>
    [ComImport, Guid("2336DDC2-8DCF-11D1-8E7B-00A024E1383C"), CoClass(typeof(AutoWindowClass))]
    public interface AutoWindow : IAutoWindow
    {
    }

    [ComImport, Guid("87012473-ED86-11D2-8947-00104BB0B2A0"), CoClass(typeof(CaptureClass))]
    public interface Capture : ICapture, ICaptureEvents_Event
    {
    }

    [ComImport, Guid("C97F14D2-F23D-11D2-894C-00104BB0B2A0"), CoClass(typeof(DisplayAreaClass))]
    public interface DisplayArea : IDisplayArea
    {
    }

    [ComImport, Guid("8FFB8CE7-6C86-11D1-AB39-00A024709830"), CoClass(typeof(DockBarClass))]
    public interface DockBar : _DDockBar, _DDockBarEvents_Event
    {
    }

    [ComImport, Guid("BD601D04-9304-11D1-8E7B-00A024E1383C"), CoClass(typeof(HotSpotsClass))]
    public interface HotSpots : IHotSpots
    {
    }

    [ComImport, Guid("E482F017-8743-11D1-8E7B-00A024E1383C"), CoClass(typeof(SelectionClass))]
    public interface Selection : ISelection
    {
    }

    [ComImport, Guid("6472FEE5-453B-11D1-8E7A-00A024E1383C"), CoClass(typeof(SessionClass))]
    public interface Session : _DSession, _DSessionEvents_Event
    {
    }

    [ComImport, Guid("CEB551F8-6830-11D2-A556-00600870FC28"), CoClass(typeof(TriggersClass))]
    public interface Triggers : ITriggers
    {
    }

    /// <summary>
    /// The data watch that _DSession.DataWatch returns; only its events are declared here.
    /// </summary>
    public interface DataWatch : IDataWatchEvents_Event
    {
    }
}
