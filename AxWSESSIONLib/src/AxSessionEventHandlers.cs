namespace AxWSESSIONLib
{
    /// <summary>
    /// Handlers of AxSession's events that carry arguments: the wrapper passes itself as sender and
    /// the notification's arguments as e. Declared here, they take precedence in this namespace
    /// over the component's own delegates of the same names.
    /// </summary>
    public delegate void _DSessionEvents_RequestLockSizeEventHandler(object sender, WSESSIONLib._DSessionEvents_RequestLockSizeEvent e);

    public delegate void _DSessionEvents_RequestEnableEventHandler(object sender, WSESSIONLib._DSessionEvents_RequestEnableEvent e);

    public delegate void _DSessionEvents_RequestAlwaysOnTopEventHandler(object sender, WSESSIONLib._DSessionEvents_RequestAlwaysOnTopEvent e);

    public delegate void _DSessionEvents_ShowStatusBarEventHandler(object sender, WSESSIONLib._DSessionEvents_ShowStatusBarEvent e);

    public delegate void _DSessionEvents_AnotherEventHandler(object sender, WSESSIONLib._DSessionEvents_AnotherEvent e);

    public delegate void _DSessionEvents_RequestResizeEventHandler(object sender, WSESSIONLib._DSessionEvents_RequestResizeEvent e);

    public delegate void _DSessionEvents_RequireDockBarEventHandler(object sender, WSESSIONLib._DSessionEvents_RequireDockBarEvent e);

    public delegate void _DSessionEvents_SaveAsEventHandler(object sender, WSESSIONLib._DSessionEvents_SaveAsEvent e);

    public delegate void _DSessionEvents_OpenEventHandler(object sender, WSESSIONLib._DSessionEvents_OpenEvent e);
}
