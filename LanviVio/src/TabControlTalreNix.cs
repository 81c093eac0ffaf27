/*
 * Owner-draws a tab control with its tabs on the left, centering each tab's text and drawing the
 * tab under the mouse with a separate hot-track brush. The constructor forces left alignment,
 * fixed-size owner-drawn multiline tabs, and getter-only shadow properties hide those settings
 * from callers and the designer. TabSize keeps width by height, while the base ItemSize receives
 * the two values swapped. MouseMove records the hovered tab in _HotIndex and invalidates the old
 * and new tab rectangles so DrawItem repaints them, and MouseLeave clears it. The hot brush is
 * rebuilt when the color changes and disposed with the control.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace LanviVio
{
    [DebuggerStepThrough]
    public class TabControlTalreNix : TabControl
    {
        /// <summary>
        /// Tab size as exposed to users, 73 wide by 23 high by default; base.ItemSize always holds
        /// the same pair swapped.
        /// </summary>
        private Size _TabSize;

        /// <summary>
        /// Index of the tab under the mouse, or -1 when there is none; DrawItem compares each
        /// painted index against it.
        /// </summary>
        private int _HotIndex;

        private Color _HotColor;

        /// <summary>
        /// Owned by this control: it is replaced whenever HotTrackColor changes and disposed in the
        /// Disposed handler.
        /// </summary>
        private SolidBrush _HotBrush;

        public TabControlTalreNix()
        {
            Disposed += TabControlTalreNix_Disposed;
            DrawItem += TabControlTalreNix_DrawItem;
            MouseLeave += TabControlTalreNix_MouseLeave;
            MouseMove += TabControlTalreNix_MouseMove;

            _HotIndex = -1;

            _HotColor = Color.Blue;

            // The base setters are used here because the public shadow properties below expose
            // only getters.
            base.Alignment = TabAlignment.Left;

            base.DrawMode = TabDrawMode.OwnerDrawFixed;

            base.SizeMode = TabSizeMode.Fixed;

            // Given as the swap of _TabSize's default 73 by 23, the same mapping the TabSize
            // setter applies.
            base.ItemSize = new Size(23, 73);

            HotTrack = true;

            base.Multiline = true;

            _TabSize = new Size(73, 23);

            _HotBrush = new SolidBrush(_HotColor);
        }

        /// <summary>
        /// With only a getter, this shadow removes the setter for code holding this type and hides
        /// it from the designer and IntelliSense.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(true)]
        public new bool Multiline
        {
            get
            {
                return base.Multiline;
            }
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(false)]
        public new Size ItemSize
        {
            get
            {
                return base.ItemSize;
            }
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(false)]
        public new TabDrawMode DrawMode
        {
            get
            {
                // Returns the constant instead of reading base.DrawMode.
                return TabDrawMode.OwnerDrawFixed;
            }
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(false)]
        public new TabAlignment Alignment
        {
            get
            {
                return TabAlignment.Left;
            }
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DefaultValue(false)]
        public new TabSizeMode SizeMode
        {
            get
            {
                return TabSizeMode.Fixed;
            }
        }

        [Description("Color of the tab text when mouse hovers over it")]
        [DefaultValue("Blue")]
        [Category("Appearance")]
        public Color HotTrackColor
        {
            get
            {
                return _HotColor;
            }
            set
            {
                // Skips the work when the same color is set again; otherwise the old brush is
                // disposed before its replacement is created.
                if (!_HotColor.Equals(value))
                {
                    _HotBrush.Dispose();
                    _HotColor = value;
                    _HotBrush = new SolidBrush(value);
                }
            }
        }

        [Description("The size of the tabs")]
        [DefaultValue("73, 23")]
        [Category("Appearance")]
        public Size TabSize
        {
            get
            {
                return _TabSize;
            }
            set
            {
                if (_TabSize != value)
                {
                    _TabSize = value;
                    // Swaps width and height, so a TabSize of 100 by 30 sets base.ItemSize to 30
                    // by 100.
                    base.ItemSize = new Size(_TabSize.Height, _TabSize.Width);
                }
            }
        }

        private void TabControlTalreNix_Disposed(object sender, EventArgs e)
        {
            _HotBrush.Dispose();
        }

        private void TabControlTalreNix_DrawItem(object sender, DrawItemEventArgs e)
        {
            // Clears the tab area first, since owner drawing paints over whatever was there
            // before.
            e.Graphics.FillRectangle(SystemBrushes.Control, e.Bounds);

            StringFormat stringFormat = new StringFormat();

            stringFormat.Alignment = StringAlignment.Center;

            stringFormat.LineAlignment = StringAlignment.Center;

            // _HotIndex is only set by MouseMove; its -1 value never matches a real tab index.
            if (HotTrack && e.Index == _HotIndex)
            {
                // If this tab is hot, draw with the "hot" color and the tab's font
                e.Graphics.DrawString(TabPages[e.Index].Text, Font, _HotBrush, e.Bounds, stringFormat);
            }
            else
            {
                // Draw the text on the tab
                e.Graphics.DrawString(TabPages[e.Index].Text, Font, SystemBrushes.ControlText, e.Bounds, stringFormat);
            }

            // A new StringFormat is created for every paint, so each one is disposed here.
            stringFormat.Dispose();
        }

        private void TabControlTalreNix_MouseLeave(object sender, EventArgs e)
        {
            if (HotTrack && _HotIndex != -1)
            {
                // The repaint is only queued, so it runs after the index is reset below and the
                // tab is drawn with the normal brush.
                Invalidate(GetTabRect(_HotIndex));

                _HotIndex = -1;
            }
        }

        private void TabControlTalreNix_MouseMove(object sender, MouseEventArgs e)
        {
            if (HotTrack)
            {
                int num = TabCount - 1;

                // Skipping the current hot tab means moving within it causes no repaint.
                for (int i = 0; i <= num; i++)
                {
                    if (i != _HotIndex && GetTabRect(i).Contains(e.Location))
                    {
                        // Repaints the previously hot tab so it loses the hot color before the new
                        // tab is marked.
                        if (_HotIndex != -1) Invalidate(GetTabRect(_HotIndex));

                        _HotIndex = i;

                        Invalidate(GetTabRect(_HotIndex));

                        // Stops at the first tab that contains the mouse position.
                        break;
                    }
                }
            }
        }
    }
}
