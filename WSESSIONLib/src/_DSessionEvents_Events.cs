/*
 * Holds the values of the session events that carry data, one plain class per event. Each
 * constructor copies its arguments into public fields of matching name and type, with no checks,
 * so a null filename, a negative size or any short passes through as it came. Because the fields
 * are public and writable, code holding an instance can read or change any of them after
 * construction. The classes keep no other state and call no other code.
 */
namespace WSESSIONLib
{
    /// <summary>
    /// Event arguments that AxSessionEventMulticaster builds from a session notification and
    /// AxSession raises. A handler may change a field: the multicaster copies changed and show back
    /// to the component.
    /// </summary>
    public class _DSessionEvents_RequestLockSizeEvent
    {
        public bool lockSize;

        public _DSessionEvents_RequestLockSizeEvent(bool lockSize)
        {
            this.lockSize = lockSize;
        }
    }

    public class _DSessionEvents_RequestEnableEvent
    {
        public bool enable;

        public _DSessionEvents_RequestEnableEvent(bool enable)
        {
            this.enable = enable;
        }
    }

    public class _DSessionEvents_RequestAlwaysOnTopEvent
    {
        public bool onTop;
        /// <summary>
        /// onTop and changed are stored side by side, and nothing here ties one to the other.
        /// </summary>
        public bool changed;

        public _DSessionEvents_RequestAlwaysOnTopEvent(bool onTop, bool changed)
        {
            this.onTop = onTop;
            this.changed = changed;
        }
    }

    public class _DSessionEvents_ShowStatusBarEvent
    {
        public bool show;

        public _DSessionEvents_ShowStatusBarEvent(bool show)
        {
            this.show = show;
        }
    }

    public class _DSessionEvents_AnotherEvent
    {
        public string filename;
        public bool showPrompt;

        public _DSessionEvents_AnotherEvent(string filename, bool showPrompt)
        {
            this.filename = filename;
            this.showPrompt = showPrompt;
        }
    }

    public class _DSessionEvents_RequestResizeEvent
    {
        public int x;
        public int y;
        public int width;
        public int depth;
        public int state;

        /// <summary>
        /// All five values are int, so arguments given in the wrong order still compile; only the
        /// call site keeps the order x, y, width, depth, state.
        /// </summary>
        public _DSessionEvents_RequestResizeEvent(int x, int y, int width, int depth, int state)
        {
            this.x = x;
            this.y = y;
            this.width = width;
            this.depth = depth;
            this.state = state;
        }
    }

    public class _DSessionEvents_RequireDockBarEvent
    {
        /// <summary>
        /// This is a signed 16-bit value, with a range of -32768 to 32767, and no conversion is
        /// made here.
        /// </summary>
        public short where;

        public _DSessionEvents_RequireDockBarEvent(short where)
        {
            this.where = where;
        }
    }

    public class _DSessionEvents_SaveAsEvent
    {
        public string filename;
        public bool showPrompt;

        public _DSessionEvents_SaveAsEvent(string filename, bool showPrompt)
        {
            this.filename = filename;
            this.showPrompt = showPrompt;
        }
    }

    public class _DSessionEvents_OpenEvent
    {
        public string filename;
        public bool showPrompt;

        public _DSessionEvents_OpenEvent(string filename, bool showPrompt)
        {
            this.filename = filename;
            this.showPrompt = showPrompt;
        }
    }
}
