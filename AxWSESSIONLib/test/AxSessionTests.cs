/*
 * Tests the wrappers without attaching any live component: an unattached session must throw an
 * exception naming the member called, and each event multicaster, built directly around a wrapper,
 * must raise that wrapper's event with the wrapper as sender and hand any ref argument a handler
 * changed back to the caller.
 */
using System.Windows.Forms;
using AxWSESSIONLib;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace AxWSESSIONLib.Tests
{
    public class AxSessionTests
    {
        [Fact]
        public void UnattachedSessionThrowsNamingTheMemberCalled()
        {
            AxSession session = new AxSession();

            // The session was never attached, so this call is expected to throw before any command
            // is run.
            var method = Assert.Throws<AxHost.InvalidActiveXStateException>(() => session.RunScriptCommand("Display Text \"x\""));
            var property = Assert.Throws<AxHost.InvalidActiveXStateException>(() => session.CtlName);

            Assert.Contains("RunScriptCommand", method.ToString());
            Assert.Contains("CtlName", property.ToString());
        }

        [Fact]
        public void NotificationReachesSubscribersAndTheirAnswerComesBack()
        {
            AxSession session = new AxSession();
            AxSessionEventMulticaster multicaster = new AxSessionEventMulticaster(session);
            object sender = null;
            // The handler copies onTop into changed, so passing true at the call below turns
            // changed from false to true.
            session.RequestAlwaysOnTop += (s, e) => { sender = s; e.changed = e.onTop; };
            session.ShowStatusBar += (s, e) => e.show = false;
            bool changed = false;
            bool show = true;

            multicaster.RequestAlwaysOnTop(true, ref changed);
            multicaster.ShowStatusBar(ref show);

            Assert.Same(session, sender);
            Assert.True(changed);
            Assert.False(show);
        }

        [Fact]
        public void NotificationWithoutSubscriberLeavesTheArgumentAsGiven()
        {
            AxSessionEventMulticaster multicaster = new AxSessionEventMulticaster(new AxSession());
            bool changed = true;

            // No handler is subscribed, so changed stays true even though onTop is false.
            multicaster.RequestAlwaysOnTop(false, ref changed);

            Assert.True(changed);
        }

        [Fact]
        public void DockBarMulticasterRaisesHeightChanged()
        {
            AxDockBar bar = new AxDockBar();
            object sender = null;
            bar.HeightChanged += (s, e) => sender = s;

            new AxDockBarEventMulticaster(bar).HeightChanged();

            Assert.Same(bar, sender);
        }
    }
}
