/*
 * Draws a one-pixel frame in the Border colour over the ComboBox's edge after every paint message
 * while FlatStyle is Flat.
 */
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace LanviVio.TalreNix
{
    /// <summary>
    /// A ComboBox whose edge is drawn in the Border colour when FlatStyle is Flat.
    /// </summary>
    public class ComboBoxTalreNix : ComboBox
    {
        private const int WM_PAINT = 0xF;

        private Color _Border = Color.DimGray;

        [Category("Appearance")]
        public Color Border
        {
            get { return _Border; }
            set
            {
                _Border = value;
                // Repainting at once makes a new Border colour show without waiting for the next
                // paint.
                Invalidate();
            }
        }

        protected override void WndProc(ref Message m)
        {
            base.WndProc(ref m);
            if (m.Msg == WM_PAINT && FlatStyle == FlatStyle.Flat)
            {
                using (Graphics g = Graphics.FromHwnd(Handle))
                using (Pen pen = new Pen(_Border))
                {
                    // Width - 1 and Height - 1 keep the right and bottom lines inside the control,
                    // as DrawRectangle covers one pixel more than the size it is given.
                    g.DrawRectangle(pen, 0, 0, Width - 1, Height - 1);
                }
            }
        }
    }
}
