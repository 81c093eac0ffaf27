/*
 * Subclasses the WinForms progress bar and ORs bit 0x4 into the window style used to create its
 * native handle.
 */
using System.Windows.Forms;

namespace LanviVio
{
    public class ProgressBarVertical : ProgressBar
    {
        protected override CreateParams CreateParams
        {
            get
            {
                CreateParams cp = base.CreateParams;
                cp.Style = cp.Style | 0x4;
                return cp;
            }
        }
    }
}
