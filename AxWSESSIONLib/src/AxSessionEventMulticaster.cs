/*
 * Receives the _DSessionEvents callbacks and turns each into a Raise call on the AxSession passed
 * to the constructor, with that AxSession as sender. Callbacks without data get empty EventArgs,
 * and the rest wrap their arguments in a matching event-args object. For the two callbacks with
 * ref parameters, whatever the handlers leave in the event object is copied back out, which is how
 * listeners answer the caller.
 */
using System;
using System.Windows.Forms;
using WSESSIONLib;

namespace AxWSESSIONLib
{
    public class AxSessionEventMulticaster : WSESSIONLib._DSessionEvents 
    {
        /// <summary>
        /// Set once by the constructor; every callback dereferences it, so it must not be null.
        /// </summary>
        private AxSession parent;

        public AxSessionEventMulticaster(AxSession parent) 
        {
            this.parent = parent;
        }

        public virtual void RequestLockSize(bool lockSize) 
        {
            _DSessionEvents_RequestLockSizeEvent e = new _DSessionEvents_RequestLockSizeEvent(lockSize);
            parent.RaiseOnRequestLockSize(parent, e);
        }

        public virtual void RequestEnable(bool enable) 
        {
            _DSessionEvents_RequestEnableEvent e = new _DSessionEvents_RequestEnableEvent(enable);
            parent.RaiseOnRequestEnable(parent, e);
        }

        public virtual void RequestAlwaysOnTop(bool onTop, ref bool changed) 
        {
            // The incoming value of changed goes into the event object, so handlers see the
            // caller's starting value before deciding.
            _DSessionEvents_RequestAlwaysOnTopEvent e = new _DSessionEvents_RequestAlwaysOnTopEvent(onTop, changed);
            parent.RaiseOnRequestAlwaysOnTop(parent, e);
            // Writes e.changed back into the ref argument so that a handler's answer reaches the
            // caller; without this line the answer would be lost.
            changed = e.changed;
        }

        public virtual void ShowStatusBar(ref bool show) 
        {
            _DSessionEvents_ShowStatusBarEvent e = new _DSessionEvents_ShowStatusBarEvent(show);
            parent.RaiseOnShowStatusBar(parent, e);
            // Same write-back as in RequestAlwaysOnTop: the value of e.show that handlers leave
            // becomes the caller's show.
            show = e.show;
        }

        public virtual void Another(string filename, bool showPrompt) 
        {
            _DSessionEvents_AnotherEvent e = new _DSessionEvents_AnotherEvent(filename, showPrompt);
            parent.RaiseOnAnother(parent, e);
        }

        public virtual void CaptionChanged() 
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnCaptionChanged(parent, e);
        }

        public virtual void RequestResize(int x, int y, int width, int depth, int state) 
        {
            // All five values pass through unchanged; nothing here checks their ranges or what
            // state means.
            _DSessionEvents_RequestResizeEvent e = new _DSessionEvents_RequestResizeEvent(x, y, width, depth, state);
            parent.RaiseOnRequestResize(parent, e);
        }

        public virtual void Opened() 
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOpened(parent, e);
        }

        public virtual void About() 
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnAbout(parent, e);
        }

        public virtual void RequireDockBar(short where) 
        {
            _DSessionEvents_RequireDockBarEvent e = new _DSessionEvents_RequireDockBarEvent(where);
            parent.RaiseOnRequireDockBar(parent, e);
        }

        public virtual void Exit() 
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnExitEvent(parent, e);
        }

        public virtual void SaveAs(string filename, bool showPrompt) 
        {
            _DSessionEvents_SaveAsEvent e = new _DSessionEvents_SaveAsEvent(filename, showPrompt);
            parent.RaiseOnSaveAs(parent, e);
        }

        public virtual void Save() 
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnSaveEvent(parent, e);
        }

        public virtual void Open(string filename, bool showPrompt) 
        {
            _DSessionEvents_OpenEvent e = new _DSessionEvents_OpenEvent(filename, showPrompt);
            parent.RaiseOnOpenEvent(parent, e);
        }

    }

}
