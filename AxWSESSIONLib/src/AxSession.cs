/*
 * Hosts a COM session control in a Windows Forms AxHost. Each property and method first checks
 * that the ocx interface is attached, then forwards the call unchanged to the same member on
 * _DSession; if ocx is null it throws InvalidActiveXStateException naming the member and the kind
 * of access. ocx is filled either by AttachInterfaces from GetOcx while AxHost brings the control
 * up, or in CreateHandle with a WSESSIONStub.Session when hosting throws NotSupportedException.
 * Each public event keeps its own delegate field, and a matching RaiseOn method fires it.
 * CreateSink connects an AxSessionEventMulticaster to the control's _DSessionEvents source through
 * a ConnectionPointCookie, and DetachSink disconnects it.
 */
namespace AxWSESSIONLib
{
    using WSESSIONLib;
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// DefaultEvent makes OpenEvent the handler a designer creates on double-click. The Clsid
    /// attribute must name the same COM class as the string passed to the base constructor; the two
    /// differ only in letter case.
    /// </summary>
    [DefaultEvent("OpenEvent")]
    [DesignTimeVisible(true)]
    [AxHost.Clsid("{7c2b3fbe-1239-11d1-8e7a-00a024e1383c}")]
    public class AxSession : AxHost
    {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds or CreateHandle falls back. Every wrapper member
        /// reads it first, so nothing here can be used before the handle exists. Any object put
        /// here must implement _DSession, because all calls go through that interface.
        /// </summary>
        private WSESSIONLib._DSession ocx;
        
        /// <summary>
        /// Built in CreateSink with this control as its argument, and handed to the cookie as the
        /// object that receives the control's events.
        /// </summary>
        private AxSessionEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Stays null if CreateSink never runs or fails before the cookie is built. DetachSink
        /// calls Disconnect inside a try, so a null cookie ends in an exception that is swallowed
        /// there.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// AxHost keeps this class id and uses it to create the COM object when the handle is first
        /// created, not here in the constructor.
        /// </summary>
        public AxSession() : 
                base("7C2B3FBE-1239-11D1-8E7A-00A024E1383C")
        {
            // Lets AxHost's About box verb call AboutBox below. That call throws if it is invoked
            // before ocx is attached.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }
        
        /// <summary>
        /// Hidden serialization keeps designer-generated form code from assigning this property.
        /// Such an assignment would run before the handle exists and hit the null check. DispId
        /// ties the property to dispatch id 9 on the control's interface.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(9)]
        public virtual object Selection
        {
            // The value is passed through as an object with no conversion, so its runtime type is
            // whatever the control returns.
            get
            {
                // A read before handle creation does not yield a default value. It throws, and the
                // exception carries the name "Selection" and PropertyGet so the failing access can
                // be identified.
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Selection", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Selection;
            }
            // The setter hands the value to the control as given. A null value is not checked
            // here.
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Selection", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Selection = value;
            }
        }
        
        /// <summary>
        /// Like Selection, this is an untyped object passed straight through under dispatch id 10.
        /// </summary>
        [DispId(10)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual object Window
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Window", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Window;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Window", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Window = value;
            }
        }
        
        /// <summary>
        /// WLeft, WTop, WWidth and WHeight are plain ints read and written on the control. No range
        /// check or unit conversion happens here, and they are separate from the Left, Top, Width
        /// and Height that AxHost inherits.
        /// </summary>
        [DispId(1)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int WLeft
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.WLeft;
            }
            // Each coordinate is set on its own. Changing left and then width means two separate
            // calls into the control.
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.WLeft = value;
            }
        }
        
        /// <summary>
        /// Dispatch id 2. The value goes through unchanged, like WLeft.
        /// </summary>
        [DispId(2)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int WTop
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.WTop;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.WTop = value;
            }
        }
        
        /// <summary>
        /// Dispatch id 3. Negative or zero widths are passed on as they are; no check happens here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(3)]
        public virtual int WWidth
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.WWidth;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.WWidth = value;
            }
        }
        
        /// <summary>
        /// Dispatch id 4. It pairs with WWidth, and no size is enforced on this side.
        /// </summary>
        [DispId(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int WHeight
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.WHeight;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.WHeight = value;
            }
        }
        
        /// <summary>
        /// A short passed to and from the control with no check on its range or meaning.
        /// </summary>
        [DispId(5)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short WState
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WState", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.WState;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WState", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.WState = value;
            }
        }
        
        /// <summary>
        /// An int id forwarded as is, under dispatch id 11.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(11)]
        public virtual int Id
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Id", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Id;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Id", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Id = value;
            }
        }
        
        /// <summary>
        /// Exposed as CtlName but mapped to ocx.Name. A member called Name here would hide the Name
        /// property this class already inherits from Control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(12)]
        public virtual string CtlName
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Name;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Name = value;
            }
        }
        
        /// <summary>
        /// A short flag read from and written to the control. The wrapper attaches no meaning to
        /// its values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(13)]
        public virtual short Busy
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Busy", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Busy;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Busy", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Busy = value;
            }
        }
        
        /// <summary>
        /// AppName, AppTitle and FullName are strings forwarded unchanged. A null or empty string
        /// is not checked before it reaches the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(6)]
        public virtual string AppName
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AppName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AppName;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AppName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AppName = value;
            }
        }
        
        /// <summary>
        /// Dispatch id 7. This is a plain string pass-through.
        /// </summary>
        [DispId(7)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AppTitle
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AppTitle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AppTitle;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AppTitle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AppTitle = value;
            }
        }
        
        /// <summary>
        /// Dispatch id 8. It is readable and writable like the other string properties.
        /// </summary>
        [DispId(8)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string FullName
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FullName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FullName;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FullName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FullName = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides this from the property grid. DispId -515 is the standard dispatch
        /// id for a window handle. The value is the control's own int, read from COM, and is
        /// separate from the inherited Handle.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.Int32")]
        [DispId(-515)]
        public virtual int hWnd
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.hWnd;
            }
            // The setter writes the int back to the control; no handle validation happens on this
            // side.
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.hWnd = value;
            }
        }
        
        /// <summary>
        /// Triggers and HotSpots are untyped objects handed back from the control as they are.
        /// </summary>
        [DispId(14)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual object Triggers
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Triggers", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Triggers;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Triggers", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Triggers = value;
            }
        }
        
        /// <summary>
        /// Dispatch id 15. The getter and setter follow the same null check as the others.
        /// </summary>
        [DispId(15)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual object HotSpots
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HotSpots", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HotSpots;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HotSpots", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HotSpots = value;
            }
        }
        
        /// <summary>
        /// A settable string forwarded to the control, under dispatch id 16.
        /// </summary>
        [DispId(16)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Version
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Version;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Version = value;
            }
        }
        
        /// <summary>
        /// A string property at dispatch id 17. Its content is not interpreted here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(17)]
        public virtual string SettingsDialog
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SettingsDialog", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SettingsDialog;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SettingsDialog", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SettingsDialog = value;
            }
        }
        
        /// <summary>
        /// The last property, dispatch id 18. It is an untyped object passed through like Triggers.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(18)]
        public virtual object CommandBars
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CommandBars", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CommandBars;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CommandBars", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CommandBars = value;
            }
        }
        
        /// <summary>
        /// Each event has its own backing field, which is null until the first handler is added.
        /// Removing the last handler sets it back to null.
        /// </summary>
        private _DSessionEvents_RequestLockSizeEventHandler _DSessionEvents_RequestLockSizeEventDelegate;
        
        public event _DSessionEvents_RequestLockSizeEventHandler RequestLockSize
        {
            // Synchronized on an instance accessor locks this object. Concurrent add and remove
            // calls therefore cannot lose a handler while Combine builds the new delegate.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine returns a new delegate and leaves the old one as it was, so the
                // field is reassigned. Combining with a null field just yields the new handler.
                _DSessionEvents_RequestLockSizeEventDelegate = ((_DSessionEvents_RequestLockSizeEventHandler)(System.Delegate.Combine(_DSessionEvents_RequestLockSizeEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove drops the last matching handler. If that leaves nothing, the
                // result is null, which is what the RaiseOn methods test for.
                _DSessionEvents_RequestLockSizeEventDelegate = ((_DSessionEvents_RequestLockSizeEventHandler)(System.Delegate.Remove(_DSessionEvents_RequestLockSizeEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// This follows the same pattern as RequestLockSize: a backing field and locked add and
        /// remove accessors.
        /// </summary>
        private _DSessionEvents_RequestEnableEventHandler _DSessionEvents_RequestEnableEventDelegate;
        
        public event _DSessionEvents_RequestEnableEventHandler RequestEnable
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_RequestEnableEventDelegate = ((_DSessionEvents_RequestEnableEventHandler)(System.Delegate.Combine(_DSessionEvents_RequestEnableEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_RequestEnableEventDelegate = ((_DSessionEvents_RequestEnableEventHandler)(System.Delegate.Remove(_DSessionEvents_RequestEnableEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// This field backs RequestAlwaysOnTop. It is raised only through
        /// RaiseOnRequestAlwaysOnTop.
        /// </summary>
        private _DSessionEvents_RequestAlwaysOnTopEventHandler _DSessionEvents_RequestAlwaysOnTopEventDelegate;
        
        public event _DSessionEvents_RequestAlwaysOnTopEventHandler RequestAlwaysOnTop
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_RequestAlwaysOnTopEventDelegate = ((_DSessionEvents_RequestAlwaysOnTopEventHandler)(System.Delegate.Combine(_DSessionEvents_RequestAlwaysOnTopEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_RequestAlwaysOnTopEventDelegate = ((_DSessionEvents_RequestAlwaysOnTopEventHandler)(System.Delegate.Remove(_DSessionEvents_RequestAlwaysOnTopEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// This field backs ShowStatusBar. Its argument type comes from WSESSIONLib.
        /// </summary>
        private _DSessionEvents_ShowStatusBarEventHandler _DSessionEvents_ShowStatusBarEventDelegate;
        
        public event _DSessionEvents_ShowStatusBarEventHandler ShowStatusBar
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_ShowStatusBarEventDelegate = ((_DSessionEvents_ShowStatusBarEventHandler)(System.Delegate.Combine(_DSessionEvents_ShowStatusBarEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_ShowStatusBarEventDelegate = ((_DSessionEvents_ShowStatusBarEventHandler)(System.Delegate.Remove(_DSessionEvents_ShowStatusBarEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// This field backs Another. It is null until a handler is attached.
        /// </summary>
        private _DSessionEvents_AnotherEventHandler _DSessionEvents_AnotherEventDelegate;
        
        public event _DSessionEvents_AnotherEventHandler Another
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_AnotherEventDelegate = ((_DSessionEvents_AnotherEventHandler)(System.Delegate.Combine(_DSessionEvents_AnotherEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_AnotherEventDelegate = ((_DSessionEvents_AnotherEventHandler)(System.Delegate.Remove(_DSessionEvents_AnotherEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// CaptionChanged uses plain EventHandler, so handlers receive an EventArgs and no
        /// session-specific data.
        /// </summary>
        private System.EventHandler _DSessionEvents_CaptionChangedEventDelegate;
        
        public event System.EventHandler CaptionChanged
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_CaptionChangedEventDelegate = ((System.EventHandler)(System.Delegate.Combine(_DSessionEvents_CaptionChangedEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_CaptionChangedEventDelegate = ((System.EventHandler)(System.Delegate.Remove(_DSessionEvents_CaptionChangedEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// This field backs RequestResize, which carries its own argument type.
        /// </summary>
        private _DSessionEvents_RequestResizeEventHandler _DSessionEvents_RequestResizeEventDelegate;
        
        public event _DSessionEvents_RequestResizeEventHandler RequestResize
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_RequestResizeEventDelegate = ((_DSessionEvents_RequestResizeEventHandler)(System.Delegate.Combine(_DSessionEvents_RequestResizeEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_RequestResizeEventDelegate = ((_DSessionEvents_RequestResizeEventHandler)(System.Delegate.Remove(_DSessionEvents_RequestResizeEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// Opened is a no-data EventHandler, like CaptionChanged.
        /// </summary>
        private System.EventHandler _DSessionEvents_OpenedEventDelegate;
        
        public event System.EventHandler Opened
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_OpenedEventDelegate = ((System.EventHandler)(System.Delegate.Combine(_DSessionEvents_OpenedEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_OpenedEventDelegate = ((System.EventHandler)(System.Delegate.Remove(_DSessionEvents_OpenedEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// The About event is separate from the AboutBox method. Calling AboutBox does not raise it
        /// anywhere in this class.
        /// </summary>
        private System.EventHandler _DSessionEvents_AboutEventDelegate;
        
        public event System.EventHandler About
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_AboutEventDelegate = ((System.EventHandler)(System.Delegate.Combine(_DSessionEvents_AboutEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_AboutEventDelegate = ((System.EventHandler)(System.Delegate.Remove(_DSessionEvents_AboutEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// This field backs RequireDockBar, whose handler type comes from WSESSIONLib.
        /// </summary>
        private _DSessionEvents_RequireDockBarEventHandler _DSessionEvents_RequireDockBarEventDelegate;
        
        public event _DSessionEvents_RequireDockBarEventHandler RequireDockBar
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_RequireDockBarEventDelegate = ((_DSessionEvents_RequireDockBarEventHandler)(System.Delegate.Combine(_DSessionEvents_RequireDockBarEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_RequireDockBarEventDelegate = ((_DSessionEvents_RequireDockBarEventHandler)(System.Delegate.Remove(_DSessionEvents_RequireDockBarEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// The event is named ExitEvent because a class cannot have both a method and an event
        /// called Exit.
        /// </summary>
        private System.EventHandler _DSessionEvents_ExitEventEventDelegate;
        
        public event System.EventHandler ExitEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_ExitEventEventDelegate = ((System.EventHandler)(System.Delegate.Combine(_DSessionEvents_ExitEventEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_ExitEventEventDelegate = ((System.EventHandler)(System.Delegate.Remove(_DSessionEvents_ExitEventEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// This field backs SaveAs, which carries its own argument type.
        /// </summary>
        private _DSessionEvents_SaveAsEventHandler _DSessionEvents_SaveAsEventDelegate;
        
        public event _DSessionEvents_SaveAsEventHandler SaveAs
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_SaveAsEventDelegate = ((_DSessionEvents_SaveAsEventHandler)(System.Delegate.Combine(_DSessionEvents_SaveAsEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_SaveAsEventDelegate = ((_DSessionEvents_SaveAsEventHandler)(System.Delegate.Remove(_DSessionEvents_SaveAsEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// The event is named SaveEvent because the Save method below already uses that name.
        /// </summary>
        private System.EventHandler _DSessionEvents_SaveEventEventDelegate;
        
        public event System.EventHandler SaveEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_SaveEventEventDelegate = ((System.EventHandler)(System.Delegate.Combine(_DSessionEvents_SaveEventEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_SaveEventEventDelegate = ((System.EventHandler)(System.Delegate.Remove(_DSessionEvents_SaveEventEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// The event is named OpenEvent because of the Open method. It is also the DefaultEvent
        /// named on the class.
        /// </summary>
        private _DSessionEvents_OpenEventHandler _DSessionEvents_OpenEventDelegate;
        
        public event _DSessionEvents_OpenEventHandler OpenEvent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                _DSessionEvents_OpenEventDelegate = ((_DSessionEvents_OpenEventHandler)(System.Delegate.Combine(_DSessionEvents_OpenEventDelegate, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                _DSessionEvents_OpenEventDelegate = ((_DSessionEvents_OpenEventHandler)(System.Delegate.Remove(_DSessionEvents_OpenEventDelegate, value)));
            }
        }
        
        /// <summary>
        /// The constructor registers this method for AxHost's About verb. Like every other call, it
        /// throws if ocx is not yet attached.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        
        /// <summary>
        /// set_Variable and get_Variable expose a named value on the control as two plain methods.
        /// The name and value strings go through unchanged.
        /// </summary>
        public virtual void set_Variable(string name, string value)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_Variable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_Variable(name, value);
        }
        
        /// <summary>
        /// Returns whatever string the control holds for the name. This wrapper does not check for
        /// a missing name.
        /// </summary>
        public virtual string get_Variable(string name)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Variable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Variable(name);
        }
        
        /// <summary>
        /// Passes the dialog object to the control and returns its int result without interpreting
        /// it.
        /// </summary>
        public virtual int InvokeDialog(object dialog)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("InvokeDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.InvokeDialog(dialog);
        }
        
        /// <summary>
        /// OptionalAttribute lets callers leave out type. Whatever value arrives is forwarded to
        /// DataWatch as is.
        /// </summary>
        public virtual object DataWatch(string text, [System.Runtime.InteropServices.OptionalAttribute()] object type)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DataWatch", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DataWatch(text, type);
        }
        
        /// <summary>
        /// Returns the control's bool result directly.
        /// </summary>
        public virtual bool UpdateSettings()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("UpdateSettings", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.UpdateSettings();
        }
        
        /// <summary>
        /// StoreSetting, set_Setting and get_Setting each forward a setting name, and for the first
        /// two its value, unchanged.
        /// </summary>
        public virtual void StoreSetting(string name, string value)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("StoreSetting", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.StoreSetting(name, value);
        }
        
        /// <summary>
        /// Forwards the name and value to the control's Setting setter.
        /// </summary>
        public virtual void set_Setting(string name, string value)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_Setting", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_Setting(name, value);
        }
        
        /// <summary>
        /// Returns the control's string for the setting name.
        /// </summary>
        public virtual string get_Setting(string name)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Setting", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Setting(name);
        }
        
        /// <summary>
        /// Named CtlCapture because Control already has a Capture property. The six arguments go to
        /// ocx.Capture in the same order.
        /// </summary>
        public virtual object CtlCapture(object target, object format, object options, object length, object filename, object widths)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CtlCapture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.Capture(target, format, options, length, filename, widths);
        }
        
        /// <summary>
        /// Sends the data string with optional options, which callers may omit, and returns the
        /// control's int result.
        /// </summary>
        public virtual int Send(string data, [System.Runtime.InteropServices.OptionalAttribute()] object options)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Send", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.Send(data, options);
        }
        
        /// <summary>
        /// Forwards the dialog object and returns the control's int result. It takes the same kind
        /// of argument as InvokeDialog.
        /// </summary>
        public virtual int ShowDialog(object dialog)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ShowDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ShowDialog(dialog);
        }
        
        /// <summary>
        /// Returns the control's bool. This method does not raise ExitEvent.
        /// </summary>
        public virtual bool Exit()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Exit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.Exit();
        }
        
        /// <summary>
        /// Returns the control's bool result directly.
        /// </summary>
        public virtual bool CanRestore()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CanRestore", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CanRestore();
        }
        
        /// <summary>
        /// Passes the id object and returns whatever object the control gives back.
        /// </summary>
        public virtual object Extension(object id)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Extension", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.Extension(id);
        }
        
        /// <summary>
        /// Forwards the snap flag and returns the control's bool.
        /// </summary>
        public virtual bool SnapToSize(bool snap)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SnapToSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SnapToSize(snap);
        }
        
        /// <summary>
        /// The argument parameter is optional. The file path is passed without any check that it
        /// exists.
        /// </summary>
        public virtual bool RunScriptFile(string file, [System.Runtime.InteropServices.OptionalAttribute()] object argument)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RunScriptFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RunScriptFile(file, argument);
        }
        
        /// <summary>
        /// Forwards a dock id and a short position code. The wrapper checks neither value.
        /// </summary>
        public virtual bool AttachDockBar(int dockId, short where)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AttachDockBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AttachDockBar(dockId, where);
        }
        
        /// <summary>
        /// Passes the command string and returns the control's bool.
        /// </summary>
        public virtual bool RunScriptCommand(string command)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RunScriptCommand", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RunScriptCommand(command);
        }
        
        /// <summary>
        /// flags is passed by reference. Any value the control writes back is visible to the caller
        /// after the call.
        /// </summary>
        public virtual bool CanExit(ref int flags)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CanExit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CanExit(ref flags);
        }
        
        /// <summary>
        /// Returns the control's script string.
        /// </summary>
        public virtual string GetSessionScript()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetSessionScript", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetSessionScript();
        }
        
        /// <summary>
        /// Passes the script text and returns the control's int result.
        /// </summary>
        public virtual int OpenScript(string script)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("OpenScript", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.OpenScript(script);
        }
        
        /// <summary>
        /// Passes the bar object to the control and returns its int result.
        /// </summary>
        public virtual int SetStatusBar(object barUnknown)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetStatusBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetStatusBar(barUnknown);
        }
        
        /// <summary>
        /// ScrollAll, ScrollPage and ScrollLine each pass a short direction code straight to the
        /// control.
        /// </summary>
        public virtual void ScrollAll(short direction)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ScrollAll", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ScrollAll(direction);
        }
        
        /// <summary>
        /// Forwards the direction code unchanged.
        /// </summary>
        public virtual void ScrollPage(short direction)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ScrollPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ScrollPage(direction);
        }
        
        /// <summary>
        /// Forwards the direction code unchanged.
        /// </summary>
        public virtual void ScrollLine(short direction)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ScrollLine", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ScrollLine(direction);
        }
        
        /// <summary>
        /// SetupSave takes no arguments. Save below takes a file name and returns an int.
        /// </summary>
        public virtual void SetupSave()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetupSave", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetupSave();
        }
        
        /// <summary>
        /// Passes the file name and returns the control's int. This method does not raise
        /// SaveEvent.
        /// </summary>
        public virtual int Save(string filename)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Save", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.Save(filename);
        }
        
        /// <summary>
        /// Forwards the call with no arguments.
        /// </summary>
        public virtual void SetupOpen()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetupOpen", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetupOpen();
        }
        
        /// <summary>
        /// Passes the file name and returns the control's int. This method does not raise
        /// OpenEvent.
        /// </summary>
        public virtual int Open(string filename)
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Open", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.Open(filename);
        }
        
        /// <summary>
        /// Paste, CopySpecial and Copy are argument-free calls forwarded to the control.
        /// </summary>
        public virtual void Paste()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Paste", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Paste();
        }
        
        /// <summary>
        /// Forwards the call with no arguments.
        /// </summary>
        public virtual void CopySpecial()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CopySpecial", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CopySpecial();
        }
        
        /// <summary>
        /// Forwards the call with no arguments.
        /// </summary>
        public virtual void Copy()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Copy", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Copy();
        }
        
        /// <summary>
        /// Where AxHost can't host the control (off Windows it throws NotSupportedException), the
        /// stand-in session from stubs/ is attached as ocx, once, and the control stays windowless.
        /// CreateSink is not called there: its ConnectionPointCookie can't connect off Windows, and
        /// the half-made cookie's finalizer throws again at the next collection, ending the process.
        /// </summary>
        protected override void CreateHandle()
        {
            // On the normal path, AxHost creates the COM object during this call and attaches
            // interfaces and the sink as it brings the control up.
            try
            {
                base.CreateHandle();
            }
            catch (System.NotSupportedException )
            {
                // Only NotSupportedException is caught, so other hosting errors still propagate.
                // The null check keeps an ocx that is already set if the handle is created again,
                // so values set through the properties stay on the same object.
                if ((ocx == null))
                {
                    this.ocx = new WSESSIONStub.Session();
                }
            }
        }
        
        /// <summary>
        /// The stand-in has no mnemonics, and under Mono AxHost's own ProcessMnemonic only throws;
        /// every character the form handles itself asks each control, this one too.
        /// </summary>
        protected override bool ProcessMnemonic(char charCode)
        {
            // The type test also covers a null ocx, which falls through to the base call.
            if ((ocx is WSESSIONStub.Session))
            {
                // Returning false reports that the character was not a mnemonic here, so the form
                // keeps looking.
                return false;
            }
            return base.ProcessMnemonic(charCode);
        }
        
        protected override void CreateSink()
        {
            try
            {
                // The receiver is built before the cookie because the cookie constructor needs it.
                this.eventMulticaster = new AxSessionEventMulticaster(this);
                // The interface type selects the control's _DSessionEvents connection point. Any
                // exception from either step is swallowed, so handle creation continues but no
                // events will arrive.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(WSESSIONLib._DSessionEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        protected override void DetachSink()
        {
            try
            {
                // Any failure is swallowed here, including a null cookie when CreateSink failed.
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        protected override void AttachInterfaces()
        {
            try
            {
                // If GetOcx fails or its object does not implement _DSession, the exception is
                // swallowed and ocx stays null. Every member then throws
                // InvalidActiveXStateException.
                this.ocx = ((WSESSIONLib._DSession)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// The RaiseOn methods are internal, so only code in this assembly can fire the events.
        /// Handlers run synchronously in the order they were added, and they receive the sender and
        /// arguments unchanged.
        /// </summary>
        internal void RaiseOnRequestLockSize(object sender, WSESSIONLib._DSessionEvents_RequestLockSizeEvent e)
        {
            // With no handlers the field is null, and the event is skipped without error.
            if ((this._DSessionEvents_RequestLockSizeEventDelegate != null))
            {
                this._DSessionEvents_RequestLockSizeEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires RequestEnable with its WSESSIONLib argument object.
        /// </summary>
        internal void RaiseOnRequestEnable(object sender, WSESSIONLib._DSessionEvents_RequestEnableEvent e)
        {
            if ((this._DSessionEvents_RequestEnableEventDelegate != null))
            {
                this._DSessionEvents_RequestEnableEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires RequestAlwaysOnTop if any handler is attached.
        /// </summary>
        internal void RaiseOnRequestAlwaysOnTop(object sender, WSESSIONLib._DSessionEvents_RequestAlwaysOnTopEvent e)
        {
            if ((this._DSessionEvents_RequestAlwaysOnTopEventDelegate != null))
            {
                this._DSessionEvents_RequestAlwaysOnTopEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires ShowStatusBar with the argument object as given.
        /// </summary>
        internal void RaiseOnShowStatusBar(object sender, WSESSIONLib._DSessionEvents_ShowStatusBarEvent e)
        {
            if ((this._DSessionEvents_ShowStatusBarEventDelegate != null))
            {
                this._DSessionEvents_ShowStatusBarEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires Another if any handler is attached.
        /// </summary>
        internal void RaiseOnAnother(object sender, WSESSIONLib._DSessionEvents_AnotherEvent e)
        {
            if ((this._DSessionEvents_AnotherEventDelegate != null))
            {
                this._DSessionEvents_AnotherEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires CaptionChanged with a plain EventArgs.
        /// </summary>
        internal void RaiseOnCaptionChanged(object sender, System.EventArgs e)
        {
            if ((this._DSessionEvents_CaptionChangedEventDelegate != null))
            {
                this._DSessionEvents_CaptionChangedEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires RequestResize with its argument object as given.
        /// </summary>
        internal void RaiseOnRequestResize(object sender, WSESSIONLib._DSessionEvents_RequestResizeEvent e)
        {
            if ((this._DSessionEvents_RequestResizeEventDelegate != null))
            {
                this._DSessionEvents_RequestResizeEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires Opened with a plain EventArgs.
        /// </summary>
        internal void RaiseOnOpened(object sender, System.EventArgs e)
        {
            if ((this._DSessionEvents_OpenedEventDelegate != null))
            {
                this._DSessionEvents_OpenedEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires the About event. This method is separate from the AboutBox method.
        /// </summary>
        internal void RaiseOnAbout(object sender, System.EventArgs e)
        {
            if ((this._DSessionEvents_AboutEventDelegate != null))
            {
                this._DSessionEvents_AboutEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires RequireDockBar if any handler is attached.
        /// </summary>
        internal void RaiseOnRequireDockBar(object sender, WSESSIONLib._DSessionEvents_RequireDockBarEvent e)
        {
            if ((this._DSessionEvents_RequireDockBarEventDelegate != null))
            {
                this._DSessionEvents_RequireDockBarEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires ExitEvent with a plain EventArgs.
        /// </summary>
        internal void RaiseOnExitEvent(object sender, System.EventArgs e)
        {
            if ((this._DSessionEvents_ExitEventEventDelegate != null))
            {
                this._DSessionEvents_ExitEventEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires SaveAs with its argument object as given.
        /// </summary>
        internal void RaiseOnSaveAs(object sender, WSESSIONLib._DSessionEvents_SaveAsEvent e)
        {
            if ((this._DSessionEvents_SaveAsEventDelegate != null))
            {
                this._DSessionEvents_SaveAsEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires SaveEvent if any handler is attached.
        /// </summary>
        internal void RaiseOnSaveEvent(object sender, System.EventArgs e)
        {
            if ((this._DSessionEvents_SaveEventEventDelegate != null))
            {
                this._DSessionEvents_SaveEventEventDelegate(sender, e);
            }
        }
        
        /// <summary>
        /// Fires OpenEvent, the class's default event, with its argument object.
        /// </summary>
        internal void RaiseOnOpenEvent(object sender, WSESSIONLib._DSessionEvents_OpenEvent e)
        {
            if ((this._DSessionEvents_OpenEventDelegate != null))
            {
                this._DSessionEvents_OpenEventDelegate(sender, e);
            }
        }
    }
}
