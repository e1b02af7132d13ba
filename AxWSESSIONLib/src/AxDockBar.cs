namespace AxWSESSIONLib
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;


    /// <summary>
    /// Wrapper of the dock bar control, written as AxSession is. The CLSID must match the one
    /// passed to the base constructor, so both name the same component.
    /// </summary>
    [DefaultEvent("HeightChanged")]
    [AxHost.Clsid("{8ffb8ce9-6c86-11d1-ab39-00a024709830}")]
    public class AxDockBar : AxHost
    {

        private WSESSIONLib._DDockBar ocx;

        private AxDockBarEventMulticaster eventMulticaster;

        private AxHost.ConnectionPointCookie cookie;

        public AxDockBar() :
                base("8FFB8CE9-6C86-11D1-AB39-00A024709830")
        {
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        public event EventHandler HeightChanged;

        public virtual void AboutBox()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }

        /// <summary>
        /// As in AxSession: a component whose events can't be connected leaves no cookie, and the
        /// bar then raises no HeightChanged.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxDockBarEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(WSESSIONLib._DDockBarEvents));
            }
            catch (System.Exception )
            {
            }
        }

        protected override void DetachSink()
        {
            try
            {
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
                this.ocx = ((WSESSIONLib._DDockBar)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }

        internal void RaiseOnHeightChanged(object sender, System.EventArgs e)
        {
            if ((this.HeightChanged != null))
            {
                this.HeightChanged(sender, e);
            }
        }
    }
}
