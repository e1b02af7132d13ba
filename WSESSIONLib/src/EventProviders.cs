/*
 * Connects COM connection-point events to .NET delegate events, with one provider class for each
 * of five event interfaces, and each provider wraps a component object passed in as a connection
 * point container. The first handler added makes Init look up the connection point for the
 * interface's GUID and create the sink list. Each add then advises a new sink helper and keeps its
 * cookie, so every handler has its own COM connection. Removing the last sink releases the
 * connection point and nulls the list, so a later add starts over. Dispose unadvises whatever
 * remains, and every step locks the provider instance.
 */
#pragma warning disable 108
namespace WSESSIONLib {
    using System.Runtime.InteropServices;

    /// <summary>
    /// Lets managed code subscribe to the Found event of a COM object. Each delegate is wrapped in
    /// its own sink helper, advised on the object's connection point, and the sinks are tracked so
    /// they can be unadvised one at a time or all at once.
    /// </summary>
    internal sealed class IDataWatchEvents_EventProvider : IDataWatchEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set once by the constructor and read only by Init; nothing in this class releases it.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Sinks currently advised, in order of subscription. It is null before the first add and
        /// again after the last remove or Cleanup, and remove treats null as nothing connected.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null until the first add. Whenever it is non-null the sink list is non-null too, because
        /// Init sets both and each path that clears one also clears the other.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for the event interface by its GUID and starts an empty
        /// sink list; it is called only from add, and only when no connection point is held.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGUID = typeof(IDataWatchEvents).GUID;
            // The GUID goes by ref because the COM method takes a pointer to the interface ID; the
            // matching connection point comes back through the out parameter.
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Subscribes one handler. Every call advises a new sink, so adding the same delegate twice
        /// gives two sinks holding that delegate and two COM connections.
        /// </summary>
        public void add_Found(IDataWatchEvents_FoundEventHandler handler) {
            // Locking the provider instance keeps add, remove and Cleanup on the same provider
            // from running at the same time.
            System.Threading.Monitor.Enter(this);
            try {
                // Connects lazily on first use, and connects again after a remove or Cleanup has
                // released the connection point.
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                IDataWatchEvents_SinkHelper tempSinkHelper = new IDataWatchEvents_SinkHelper();
                // Advise writes the connection cookie straight into the sink's field. If Advise
                // throws, the sink never reaches the list and the finally block still releases the
                // lock.
                m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie);
                tempSinkHelper.m_FoundDelegate = handler;
                // The list keeps the sink and its cookie for the later Unadvise in remove or
                // Cleanup.
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes the first sink whose delegate equals the handler, using Delegate.Equals, so
        /// a separate delegate with the same target and method also matches. A handler that was
        /// never added, or null, leaves everything unchanged.
        /// </summary>
        public void remove_Found(IDataWatchEvents_FoundEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                // count is the size before any removal. The loop visits at most count entries and
                // stops at the first match, so duplicates need one remove call each.
                int count = m_aEventSinkHelpers.Count;
                int index = 0;
                if ((0 < count)) {
                    do  {
                        IDataWatchEvents_SinkHelper tempSinkHelper = ((IDataWatchEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // A sink holding a null delegate never matches, so a sink added with a
                        // null handler stays advised until Cleanup.
                        if (((tempSinkHelper.m_FoundDelegate != null) 
                                    && tempSinkHelper.m_FoundDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // The cookie stored by Advise in add_Found identifies which connection
                            // the component drops.
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // Tests the count taken before removal. With 2 sinks, removing one
                            // leaves 1 and keeps the connection point. With 1 sink the list is now
                            // empty, and execution falls through to release it.
                            if ((1 < count)) {
                                break;
                            }
                            // Releasing and nulling both fields puts the provider back in its
                            // initial state, so the next add runs Init again and looks up a fresh
                            // connection point.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Explicit interface event: += and -= on IDataWatchEvents_Event are routed to add_Found
        /// and remove_Found.
        /// </summary>
        event IDataWatchEvents_FoundEventHandler IDataWatchEvents_Event.Found {
            add { this.add_Found(value); }
            remove { this.remove_Found(value); }
        }
        
        /// <summary>
        /// Casting here makes an object that is not a connection point container fail at
        /// construction with InvalidCastException. No COM call is made until a handler is added.
        /// </summary>
        public IDataWatchEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Disconnects every sink still advised and releases the connection point, so the
        /// component holds no sink of this provider once it is disposed.
        /// </summary>
        private void Cleanup() {
            System.Threading.Monitor.Enter(this);
            try {
                // The connection point exists only after Init, so when it is null there are no
                // sinks to unadvise and Cleanup does nothing; a second Dispose is therefore a
                // no-op.
                if ((m_ConnectionPoint != null)) {
                    // No delegate check here: every sink in the list is unadvised, including any
                    // that holds a null delegate.
                    foreach (IDataWatchEvents_SinkHelper tempSinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Drops all connections in one step through Cleanup, instead of one remove call per
        /// handler.
        /// </summary>
        public void Dispose() {
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Works like the Found provider, but for the Full event of ICaptureEvents. Its connection
    /// point and sink list are separate from those of every other provider.
    /// </summary>
    internal sealed class ICaptureEvents_EventProvider : ICaptureEvents_Event, System.IDisposable {
        
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Uses the GUID of ICaptureEvents, so only that interface's connection point is looked up.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGUID = typeof(ICaptureEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call advises its own sink carrying only the Full delegate, and connects first if no
        /// connection point is held.
        /// </summary>
        public void add_Full(ICaptureEvents_FullEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                ICaptureEvents_SinkHelper tempSinkHelper = new ICaptureEvents_SinkHelper();
                m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie);
                tempSinkHelper.m_FullDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes only the first matching sink. Two adds of the same handler need two removes
        /// before the connection point is released.
        /// </summary>
        public void remove_Full(ICaptureEvents_FullEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int index = 0;
                if ((0 < count)) {
                    do  {
                        ICaptureEvents_SinkHelper tempSinkHelper = ((ICaptureEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((tempSinkHelper.m_FullDelegate != null) 
                                    && tempSinkHelper.m_FullDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // With count 1 the removed sink was the last one, so the connection
                            // point is released below; with count 3 the other two stay connected.
                            if ((1 < count)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Routes += and -= on ICaptureEvents_Event.Full to the add and remove methods above.
        /// </summary>
        event ICaptureEvents_FullEventHandler ICaptureEvents_Event.Full {
            add { this.add_Full(value); }
            remove { this.remove_Full(value); }
        }
        
        /// <summary>
        /// Stores the container only; connecting waits for the first add_Full.
        /// </summary>
        public ICaptureEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        private void Cleanup() {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint != null)) {
                    // Unadvises each remaining sink by its cookie before the connection point is
                    // released.
                    foreach (ICaptureEvents_SinkHelper tempSinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Disconnects every remaining Full sink; nothing is left to unadvise afterwards.
        /// </summary>
        public void Dispose() {
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Works like the Found provider, but for the Change event of ITriggerEvents, with its own
    /// connection point and sink list.
    /// </summary>
    internal sealed class ITriggerEvents_EventProvider : ITriggerEvents_Event, System.IDisposable {
        
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            // The GUID of ITriggerEvents selects which connection point the container returns.
            System.Guid tempGUID = typeof(ITriggerEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// A new sink is advised on every call, even for a delegate that is already subscribed.
        /// </summary>
        public void add_Change(ITriggerEvents_ChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                ITriggerEvents_SinkHelper tempSinkHelper = new ITriggerEvents_SinkHelper();
                m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie);
                tempSinkHelper.m_ChangeDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the Change delegate only. Nothing happens when the list is null or no sink
        /// holds an equal delegate.
        /// </summary>
        public void remove_Change(ITriggerEvents_ChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int index = 0;
                if ((0 < count)) {
                    do  {
                        ITriggerEvents_SinkHelper tempSinkHelper = ((ITriggerEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((tempSinkHelper.m_ChangeDelegate != null) 
                                    && tempSinkHelper.m_ChangeDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // The pre-removal count decides the outcome: above 1, other sinks
                            // remain and the connection point is kept; exactly 1, the provider
                            // disconnects fully.
                            if ((1 < count)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// += and -= on ITriggerEvents_Event.Change go through add_Change and remove_Change.
        /// </summary>
        event ITriggerEvents_ChangeEventHandler ITriggerEvents_Event.Change {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }
        
        /// <summary>
        /// No connection is made here; Init runs on the first add_Change.
        /// </summary>
        public ITriggerEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        private void Cleanup() {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint != null)) {
                    // Each cookie recorded by add_Change is handed back to the component.
                    foreach (ITriggerEvents_SinkHelper tempSinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// After this the list is null, so a later remove_Change returns at once and a later
        /// add_Change reconnects through Init.
        /// </summary>
        public void Dispose() {
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Serves two events, DblClick and Click, through one connection point and one sink list. Each
    /// sink helper has a field for each delegate, but each add fills in only the one for its own
    /// event.
    /// </summary>
    internal sealed class IHotSpotEvents_EventProvider : IHotSpotEvents_Event, System.IDisposable {
        
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            // One event interface serves both click kinds.
            System.Guid tempGUID = typeof(IHotSpotEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Advises a sink that carries only the DblClick delegate; its Click field stays unset.
        /// </summary>
        public void add_DblClick(IHotSpotEvents_DblClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                IHotSpotEvents_SinkHelper tempSinkHelper = new IHotSpotEvents_SinkHelper();
                m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie);
                tempSinkHelper.m_DblClickDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Looks only at the DblClick field, so a Click handler is never removed here even when it
        /// is the same delegate.
        /// </summary>
        public void remove_DblClick(IHotSpotEvents_DblClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int index = 0;
                if ((0 < count)) {
                    do  {
                        IHotSpotEvents_SinkHelper tempSinkHelper = ((IHotSpotEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // Sinks added by add_Click leave this field unset and are skipped.
                        if (((tempSinkHelper.m_DblClickDelegate != null) 
                                    && tempSinkHelper.m_DblClickDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // count covers both kinds. With one Click and one DblClick sink,
                            // removing the DblClick sees count 2 and keeps the shared connection
                            // point for the Click sink.
                            if ((1 < count)) {
                                break;
                            }
                            // Runs only when this was the last sink of either kind, so Click
                            // subscribers lose nothing here.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Shares Init and the sink list with add_DblClick; whichever event is subscribed first
        /// makes the connection.
        /// </summary>
        public void add_Click(IHotSpotEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                IHotSpotEvents_SinkHelper tempSinkHelper = new IHotSpotEvents_SinkHelper();
                m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie);
                tempSinkHelper.m_ClickDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mirrors remove_DblClick but matches on the Click field.
        /// </summary>
        public void remove_Click(IHotSpotEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int index = 0;
                if ((0 < count)) {
                    do  {
                        IHotSpotEvents_SinkHelper tempSinkHelper = ((IHotSpotEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((tempSinkHelper.m_ClickDelegate != null) 
                                    && tempSinkHelper.m_ClickDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // As in remove_DblClick, a remaining sink of either kind keeps the
                            // connection point alive.
                            if ((1 < count)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The two explicit events route to separate add and remove pairs that still share one sink
        /// list.
        /// </summary>
        event IHotSpotEvents_DblClickEventHandler IHotSpotEvents_Event.DblClick {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }
        
        event IHotSpotEvents_ClickEventHandler IHotSpotEvents_Event.Click {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }
        
        public IHotSpotEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        private void Cleanup() {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint != null)) {
                    // Unadvises Click and DblClick sinks alike, since they sit in the same list.
                    foreach (IHotSpotEvents_SinkHelper tempSinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void Dispose() {
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Works like the Found provider, but for the HeightChanged event of _DDockBarEvents, with its
    /// own connection point and sink list.
    /// </summary>
    internal sealed class _DDockBarEvents_EventProvider : _DDockBarEvents_Event, System.IDisposable {
        
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGUID = typeof(_DDockBarEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Connects through Init if needed, then advises one new sink holding the HeightChanged
        /// delegate.
        /// </summary>
        public void add_HeightChanged(_DDockBarEvents_HeightChangedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DDockBarEvents_SinkHelper tempSinkHelper = new _DDockBarEvents_SinkHelper();
                m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie);
                tempSinkHelper.m_HeightChangedDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first sink whose HeightChanged delegate equals the handler, and releases the
        /// connection point when no sink is left.
        /// </summary>
        public void remove_HeightChanged(_DDockBarEvents_HeightChangedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int index = 0;
                if ((0 < count)) {
                    do  {
                        _DDockBarEvents_SinkHelper tempSinkHelper = ((_DDockBarEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((tempSinkHelper.m_HeightChangedDelegate != null) 
                                    && tempSinkHelper.m_HeightChangedDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // count is taken before RemoveAt; only a list that held exactly one
                            // sink leads on to the release below.
                            if ((1 < count)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// += and -= on _DDockBarEvents_Event.HeightChanged go through add_HeightChanged and
        /// remove_HeightChanged.
        /// </summary>
        event _DDockBarEvents_HeightChangedEventHandler _DDockBarEvents_Event.HeightChanged {
            add { this.add_HeightChanged(value); }
            remove { this.remove_HeightChanged(value); }
        }
        
        /// <summary>
        /// Stores the container only; nothing is queried until the first handler is added.
        /// </summary>
        public _DDockBarEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        private void Cleanup() {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint != null)) {
                    // Every remaining sink is unadvised by its cookie, whatever delegate it holds.
                    foreach (_DDockBarEvents_SinkHelper tempSinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Disconnects all HeightChanged sinks; calling it again finds no connection point and does
        /// nothing.
        /// </summary>
        public void Dispose() {
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
}
#pragma warning restore 108
