namespace WSESSIONLib
{
    using System.Runtime.InteropServices;


    // Summary:
    //     Provides the type for the sink helper for the thread-safe events defined in the
    //     _DSessionEvents interface.
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DSessionEvents_SinkHelper : _DSessionEvents
    {
        /// <summary>
        /// One public delegate field per event, and each holds at most one handler target, which
        /// may be a multicast delegate. Anything with access can replace or clear a field directly.
        /// </summary>
        public _DSessionEvents_RequestLockSizeEventHandler m_RequestLockSizeDelegate;
        public _DSessionEvents_RequestEnableEventHandler m_RequestEnableDelegate;
        public _DSessionEvents_RequestAlwaysOnTopEventHandler m_RequestAlwaysOnTopDelegate;
        public _DSessionEvents_ShowStatusBarEventHandler m_ShowStatusBarDelegate;
        public _DSessionEvents_AnotherEventHandler m_AnotherDelegate;
        public _DSessionEvents_CaptionChangedEventHandler m_CaptionChangedDelegate;
        public _DSessionEvents_RequestResizeEventHandler m_RequestResizeDelegate;
        public _DSessionEvents_OpenedEventHandler m_OpenedDelegate;
        public _DSessionEvents_AboutEventHandler m_AboutDelegate;
        public _DSessionEvents_RequireDockBarEventHandler m_RequireDockBarDelegate;
        public _DSessionEvents_ExitEventHandler m_ExitDelegate;
        public _DSessionEvents_SaveAsEventHandler m_SaveAsDelegate;
        public _DSessionEvents_SaveEventHandler m_SaveDelegate;
        public _DSessionEvents_OpenEventHandler m_OpenDelegate;
        /// <summary>
        /// Connection token for this sink's event subscription; 0 means no connection is recorded.
        /// Each sink is built with 0 and holds its own token.
        /// </summary>
        public int m_dwCookie;


        // Summary:
        //     Raises the RequestLockSize event.
        //
        // Parameters:
        //   LockSize:
        //     The value of the VARIANT_BOOL parameter of the RequestLockSize event.
        public void RequestLockSize(bool LockSize)
        {
            // All event methods here follow one rule: call the stored handler only if one is set,
            // otherwise return quietly. A missing handler is never an error, and the event is
            // simply dropped.
            if (m_RequestLockSizeDelegate != null)
            {
                // The field is read once for the check and again for the call. If another thread
                // clears it in between, the call sees null and throws NullReferenceException.
                m_RequestLockSizeDelegate(LockSize);
                return;
            }

        }
        //
        // Summary:
        //     Raises the RequestEnable event.
        //
        // Parameters:
        //   Enable:
        //     The value of the VARIANT_BOOL parameter of the RequestEnable event.
        public void RequestEnable(bool Enable)
        {
            if (m_RequestEnableDelegate != null)
            {
                m_RequestEnableDelegate(Enable);
                return;
            }

        }
        //
        // Summary:
        //     Raises the RequestAlwaysOnTop event.
        //
        // Parameters:
        //   OnTop:
        //     The value of the VARIANT_BOOL parameter of the RequestAlwaysOnTop event.
        //
        //   Changed:
        //     The value of the ref VARIANT_BOOL parameter of the RequestAlwaysOnTop event.
        public void RequestAlwaysOnTop(bool OnTop, ref bool Changed)
        {
            if (m_RequestAlwaysOnTopDelegate != null)
            {
                // Changed is passed by ref, so a value the handler writes into it is what the
                // caller sees once this method returns. With no handler set, Changed keeps the
                // value the caller sent.
                m_RequestAlwaysOnTopDelegate(OnTop, ref Changed);
                return;
            }

        }
        //
        // Summary:
        //     Raises the ShowStatusBar event.
        //
        // Parameters:
        //   show:
        //     The value of the ref VARIANT_BOOL parameter of the ShowStatusBar event.
        public void ShowStatusBar(ref bool show)
        {
            if (m_ShowStatusBarDelegate != null)
            {
                // show is passed by ref; the handler's write to it reaches the caller. With no
                // handler, show comes back unchanged.
                m_ShowStatusBarDelegate(ref show);
                return;
            }

        }
        //
        // Summary:
        //     Raises the Another event.
        //
        // Parameters:
        //   Filename:
        //     The value of the BSTR parameter of the Another event.
        //
        //   ShowPrompt:
        //     The value of the VARIANT_BOOL parameter of the Another event.
        public void Another(string Filename, bool ShowPrompt)
        {
            if (m_AnotherDelegate != null)
            {
                m_AnotherDelegate(Filename, ShowPrompt);
                return;
            }

        }
        //
        // Summary:
        //     Raises the CaptionChanged event.
        public void CaptionChanged()
        {
            if (m_CaptionChangedDelegate != null)
            {
                m_CaptionChangedDelegate();
                return;
            }

        }
        //
        // Summary:
        //     Raises the RequestResize event.
        //
        // Parameters:
        //   x:
        //     The value of the long parameter of the RequestResize event.
        //
        //   y:
        //     The value of the long parameter of the RequestResize event.
        //
        //   width:
        //     The value of the long parameter of the RequestResize event.
        //
        //   depth:
        //     The value of the long parameter of the RequestResize event.
        //
        //   state:
        //     The value of the long parameter of the RequestResize event.
        public void RequestResize(int x, int y, int width, int depth, int state)
        {
            // The five values go to the handler unchanged and in the same order; no range or sign
            // check is made here.
            if (m_RequestResizeDelegate != null)
            {
                m_RequestResizeDelegate(x, y, width, depth, state);
                return;
            }

        }
        //
        // Summary:
        //     Raises the Opened event.
        public void Opened()
        {
            if (m_OpenedDelegate != null)
            {
                m_OpenedDelegate();
                return;
            }

        }
        //
        // Summary:
        //     Raises the About event.
        public void About()
        {
            if (m_AboutDelegate != null)
            {
                m_AboutDelegate();
                return;
            }

        }
        //
        // Summary:
        //     Raises the RequireDockBar event.
        //
        // Parameters:
        //   where:
        //     The value of the unsigned short parameter of the RequireDockBar event.
        public void RequireDockBar(short where)
        {
            // The value arrives as a signed short, so a value above 32767 shows up as a negative
            // number. For example, 40000 becomes -25536.
            if (m_RequireDockBarDelegate != null)
            {
                m_RequireDockBarDelegate(where);
                return;
            }

        }
        //
        // Summary:
        //     Raises the Exit event.
        public void Exit()
        {
            if (m_ExitDelegate != null)
            {
                m_ExitDelegate();
                return;
            }

        }
        //
        // Summary:
        //     Raises the SaveAs event.
        //
        // Parameters:
        //   Filename:
        //     The value of the BSTR parameter of the SaveAs event.
        //
        //   ShowPrompt:
        //     The value of the VARIANT_BOOL parameter of the SaveAs event.
        public void SaveAs(string Filename, bool ShowPrompt)
        {
            if (m_SaveAsDelegate != null)
            {
                m_SaveAsDelegate(Filename, ShowPrompt);
                return;
            }

        }
        //
        // Summary:
        //     Raises the Save event.
        public void Save()
        {
            if (m_SaveDelegate != null)
            {
                m_SaveDelegate();
                return;
            }

        }
        //
        // Summary:
        //     Raises the Open event.
        //
        // Parameters:
        //   Filename:
        //     The value of the BSTR parameter of the Open event.
        //
        //   ShowPrompt:
        //     The value of the VARIANT_BOOL parameter of the Open event.
        public void Open(string Filename, bool ShowPrompt)
        {
            if (m_OpenDelegate != null)
            {
                m_OpenDelegate(Filename, ShowPrompt);
                return;
            }

        }

        /// <summary>
        /// Every field starts null or 0, so until a handler is stored, each event method returns
        /// without doing anything.
        /// </summary>
        internal _DSessionEvents_SinkHelper()
        {
            m_dwCookie = (0);
            m_RequestLockSizeDelegate = (null);
            m_RequestEnableDelegate = (null);
            m_RequestAlwaysOnTopDelegate = (null);
            m_ShowStatusBarDelegate = (null);
            m_AnotherDelegate = (null);
            m_CaptionChangedDelegate = (null);
            m_RequestResizeDelegate = (null);
            m_OpenedDelegate = (null);
            m_AboutDelegate = (null);
            m_RequireDockBarDelegate = (null);
            m_ExitDelegate = (null);
            m_SaveAsDelegate = (null);
            m_SaveDelegate = (null);
            m_OpenDelegate = (null);
        }
    }

    // Summary:
    //     Provides the type for the sink helper for the thread-safe events defined in the
    //     IDataWatchEvents interface.
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IDataWatchEvents_SinkHelper : IDataWatchEvents
    {
        /// <summary>
        /// The single handler for Found. It starts null, and while it stays null the Found events
        /// are dropped.
        /// </summary>
        public IDataWatchEvents_FoundEventHandler m_FoundDelegate;
        public int m_dwCookie;


        // Summary:
        //     Raises the Found event.
        public void Found()
        {
            if (m_FoundDelegate != null)
            {
                m_FoundDelegate();
                return;
            }

        }

        internal IDataWatchEvents_SinkHelper()
        {
            // The token starts at 0, the same as in the session sink, so a value other than 0 is
            // what shows a connection was recorded.
            m_dwCookie = (0);
            m_FoundDelegate = (null);
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ICaptureEvents_SinkHelper : ICaptureEvents
    {
        /// <summary>
        /// Holds a single delegate, so the wiring code must combine handlers into it; while it is
        /// null, Full does nothing.
        /// </summary>
        public ICaptureEvents_FullEventHandler m_FullDelegate;
        /// <summary>
        /// Cookie for the connection-point advise; it stays 0 until a connection is made and is
        /// needed later to disconnect this sink.
        /// </summary>
        public int m_dwCookie;

        internal ICaptureEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_FullDelegate = null;
        }

        public void Full()
        {
            // Firing with no subscriber is allowed, so the check keeps an event raised before any
            // handler is attached from throwing.
            if (this.m_FullDelegate != null)
            {
                this.m_FullDelegate();
            }
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ITriggerEvents_SinkHelper : ITriggerEvents
    {
        public ITriggerEvents_ChangeEventHandler m_ChangeDelegate;
        public int m_dwCookie;

        internal ITriggerEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ChangeDelegate = null;
        }

        public void Change()
        {
            if (this.m_ChangeDelegate != null)
            {
                this.m_ChangeDelegate();
            }
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IHotSpotEvents_SinkHelper : IHotSpotEvents
    {
        public IHotSpotEvents_DblClickEventHandler m_DblClickDelegate;
        public int m_dwCookie;
        public IHotSpotEvents_ClickEventHandler m_ClickDelegate;

        internal IHotSpotEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
        }

        public void DblClick()
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate();
            }
        }

        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DDockBarEvents_SinkHelper : _DDockBarEvents
    {
        public _DDockBarEvents_HeightChangedEventHandler m_HeightChangedDelegate;
        public int m_dwCookie;

        internal _DDockBarEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_HeightChangedDelegate = null;
        }

        public void HeightChanged()
        {
            if (this.m_HeightChangedDelegate != null)
            {
                this.m_HeightChangedDelegate();
            }
        }
    }

}
