// Stand-in for the ComponentOne C1.Win.C1Ribbon types that CYVELIA uses, which no registry serves:
// the ribbon form is a plain Form, and the status bar a strip that shows its labels.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1Ribbon
{
    public class C1RibbonForm : Form
    {
        public Color BackgroundColor { get { return BackColor; } set { BackColor = value; } }
    }

    public class RibbonItem
    {
        public string Name { get; set; }
    }

    public class RibbonLabel : RibbonItem
    {
        internal readonly ToolStripLabel Label = new ToolStripLabel();
        public string Text { get { return Label.Text; } set { Label.Text = value; } }
        public Image SmallImage { get { return Label.Image; } set { Label.Image = value; } }
    }

    public class RibbonSeparator : RibbonItem { }

    public class RibbonItemCollection
    {
        private readonly StatusStrip _strip;
        private readonly bool _right;
        internal RibbonItemCollection(StatusStrip strip, bool right) { _strip = strip; _right = right; }

        public void Add(RibbonItem item)
        {
            // Any item other than a RibbonLabel, not only a RibbonSeparator, is shown here as a
            // separator, whereas the real status bar shows each item as its own kind.
            ToolStripItem t = item is RibbonLabel l ? (ToolStripItem)l.Label : new ToolStripSeparator();
            t.Name = item.Name;
            if (_right) t.Alignment = ToolStripItemAlignment.Right;
            _strip.Items.Add(t);
        }
    }

    public class C1StatusBar : StatusStrip, ISupportInitialize
    {
        public C1StatusBar()
        {
            LeftPaneItems = new RibbonItemCollection(this, false);
            RightPaneItems = new RibbonItemCollection(this, true);
        }
        public RibbonItemCollection LeftPaneItems { get; }
        public RibbonItemCollection RightPaneItems { get; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
