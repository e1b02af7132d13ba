/*
 * Forwards each HeightChanged callback of the _DDockBarEvents interface to the AxDockBar given at
 * construction, which raises its height-changed event with empty EventArgs.
 */
using System;
using System.Windows.Forms;

namespace AxWSESSIONLib
{
    public class AxDockBarEventMulticaster : WSESSIONLib._DDockBarEvents
    {
    
        private AxDockBar parent;

        public AxDockBarEventMulticaster(AxDockBar parent) 
        {
            this.parent = parent;
        }

        public virtual void HeightChanged() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnHeightChanged(parent, e);
        }
    
    }
}
