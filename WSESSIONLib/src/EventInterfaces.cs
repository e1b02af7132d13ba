namespace WSESSIONLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Event interfaces: each names the events of one source interface, and ComEventInterface
    /// joins it to the provider that advises a sink on the component's connection point when a
    /// handler is added.
    /// </summary>
    [ComEventInterface(typeof(IDataWatchEvents), typeof(IDataWatchEvents_EventProvider))]
    [ComVisible(false)]
    public interface IDataWatchEvents_Event
    {
        event IDataWatchEvents_FoundEventHandler Found;
    }

    [ComEventInterface(typeof(ICaptureEvents), typeof(ICaptureEvents_EventProvider))]
    [ComVisible(false)]
    public interface ICaptureEvents_Event
    {
        event ICaptureEvents_FullEventHandler Full;
    }

    [ComEventInterface(typeof(ITriggerEvents), typeof(ITriggerEvents_EventProvider))]
    [ComVisible(false)]
    public interface ITriggerEvents_Event
    {
        event ITriggerEvents_ChangeEventHandler Change;
    }

    [ComEventInterface(typeof(IHotSpotEvents), typeof(IHotSpotEvents_EventProvider))]
    [ComVisible(false)]
    public interface IHotSpotEvents_Event
    {
        event IHotSpotEvents_ClickEventHandler Click;

        event IHotSpotEvents_DblClickEventHandler DblClick;
    }

    [ComEventInterface(typeof(_DDockBarEvents), typeof(_DDockBarEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DDockBarEvents_Event
    {
        event _DDockBarEvents_HeightChangedEventHandler HeightChanged;
    }

    /// <summary>
    /// The session's events reach the wrapper through AxSessionEventMulticaster, and no provider
    /// subscribes through this interface, so it holds no member.
    /// </summary>
    [ComVisible(false)]
    public interface _DSessionEvents_Event
    {
    }
}
