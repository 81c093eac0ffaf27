// Stand-in for ComponentOne's C1.Win.C1List.C1Combo: a Windows Forms ComboBox whose items are the
// display column of the rows held by ListBase.Frame; its drop-down draws the visible columns side by
// side. The text box part lets code set a text that is no item ("SELECIONE O BANCO").
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1List
{
    public class C1Combo : ListBase.Frame
    {
        readonly ComboBox _cb = new ComboBox { Dock = DockStyle.Fill, DropDownStyle = ComboBoxStyle.DropDown, DrawMode = DrawMode.OwnerDrawFixed };
        string _display = "", _value = "";
        bool _quiet, _readOnly;

        public C1Combo()
        {
            Controls.Add(_cb);
            _cb.TextChanged += (s, e) => { if (!_quiet) OnTextChanged(e); };
            _cb.Click += (s, e) => OnClick(e);
            _cb.KeyPress += ComboKeyPress;
            _cb.KeyDown += (s, e) => { if (e.KeyCode == Keys.Delete) e.Handled = e.SuppressKeyPress = true; };
            _cb.DrawItem += ComboDrawItem;
        }

        protected override Size DefaultSize => new Size(121, 21);

        // Designer-only looks.
        public ComboStyleEnum ComboStyle { get; set; }
        public bool ColumnHeaders { get; set; }
        public CharacterCasing CharacterCasing { get; set; }
        public int CaptionHeight { get; set; }
        public int ColumnWidth { get; set; }
        public int ContentHeight { get; set; }
        public Color EditorBackColor { get; set; }
        public Font EditorFont { get; set; }
        public Color EditorForeColor { get; set; }
        public int MaxLength { get; set; }
        public Cursor MouseCursor { get; set; }
        public DropdownPositionEnum DropdownPosition { get; set; }
        public VisualStyle VisualStyle { get; set; }

        /// <summary>Field shown as the text: a field name, else a column caption; column 0's field when neither matches.</summary>
        public string DisplayMember { get => _display; set { _display = value ?? ""; Reload(); } }
        /// <summary>Field SelectedValue returns (resolved like DisplayMember; the display field when nothing matches).</summary>
        public string ValueMember { get => _value; set => _value = value ?? ""; }

        public int SelectedIndex { get => _cb.SelectedIndex; set => Quietly(() => _cb.SelectedIndex = value); }
        public object SelectedValue => Cell(_cb.SelectedIndex, MemberField(_value, DisplayField));

        /// <summary>Setting a row's display text selects that row; any other text is shown with no row selected.</summary>
        public override string Text
        {
            get => _cb.Text;
            set => Quietly(() => SetText(value ?? ""));
        }

        /// <summary>A read-only combo takes no input (its ComboBox is disabled).</summary>
        public bool ReadOnly { get => _readOnly; set { _readOnly = value; _cb.Enabled = !value; } }
        public int MaxDropDownItems { get => _cb.MaxDropDownItems; set => _cb.MaxDropDownItems = Math.Max(1, Math.Min(100, value)); }
        public int DropDownWidth { get => _cb.DropDownWidth; set => _cb.DropDownWidth = Math.Max(1, value); }

        internal override int CurrentRow => _cb.SelectedIndex;
        internal override void OnRowsReset() => Reload();
        internal override void OnRowAdded()
        {
            if (_cb.Items.Count == ListCount - 1) _cb.Items.Add(RowText(ListCount - 1));
            else Reload();
        }
        internal override void OnColumnsChanged() => Reload();
        internal override void OnColumnChanged(C1DataColumn column) { Reload(); _cb.Invalidate(); }

        int DisplayField => MemberField(_display, 0);
        string RowText(int row) => Format(Cell(row, DisplayField), "");

        /// <summary>Raises TextChanged once, and only if the text changed, after a change made by code.</summary>
        void Quietly(Action a)
        {
            string before = _cb.Text;
            bool was = _quiet;
            _quiet = true;
            try { a(); } finally { _quiet = was; }
            if (!was && _cb.Text != before) OnTextChanged(EventArgs.Empty);
        }

        void SetText(string text)
        {
            int i = -1;
            for (int k = 0; k < _cb.Items.Count && i < 0; k++) if ((string)_cb.Items[k] == text) i = k;
            _cb.SelectedIndex = i;
            if (i < 0) _cb.Text = text;
        }

        /// <summary>Refills the items when the rows' display texts changed, keeping the chosen row or the text.</summary>
        void Reload()
        {
            int n = ListCount;
            var texts = new string[n];
            bool same = n == _cb.Items.Count;
            for (int i = 0; i < n; i++) { texts[i] = RowText(i); same = same && texts[i] == (string)_cb.Items[i]; }
            if (same) return;
            Quietly(() =>
            {
                string text = _cb.Text;
                int sel = _cb.SelectedIndex;
                _cb.BeginUpdate();
                _cb.Items.Clear();
                _cb.Items.AddRange(texts);
                _cb.EndUpdate();
                if (sel >= 0 && sel < n && texts[sel] == text) _cb.SelectedIndex = sel;
                else SetText(text);
            });
        }

        void ComboKeyPress(object sender, KeyPressEventArgs e)
        {
            OnKeyPress(e);
            if (e.Handled) return;
            // A drop-down list takes no free text: a letter picks the next row whose text starts with it.
            e.Handled = true;
            if (char.IsControl(e.KeyChar)) return;
            int n = _cb.Items.Count;
            for (int k = 1; k <= n; k++)
            {
                int i = (_cb.SelectedIndex + k) % n;
                if (((string)_cb.Items[i]).StartsWith(e.KeyChar.ToString(), StringComparison.CurrentCultureIgnoreCase))
                {
                    _cb.SelectedIndex = i;
                    break;
                }
            }
        }

        void ComboDrawItem(object sender, DrawItemEventArgs e)
        {
            e.DrawBackground();
            if (e.Index >= 0)
            {
                int x = e.Bounds.X;
                bool drawn = false;
                for (int i = 0; i < Columns.Count; i++)
                {
                    C1DisplayColumn d = Columns[i].Display;
                    if (!d.Visible || d.Width <= 0) continue;
                    var cell = new Rectangle(x, e.Bounds.Y, d.Width, e.Bounds.Height);
                    TextFormatFlags align = d.Style.HorizontalAlignment == AlignHorzEnum.Center ? TextFormatFlags.HorizontalCenter
                        : d.Style.HorizontalAlignment == AlignHorzEnum.Far ? TextFormatFlags.Right : TextFormatFlags.Left;
                    TextRenderer.DrawText(e.Graphics, Columns[i].CellText(e.Index), e.Font, cell, e.ForeColor,
                        align | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                    x += d.Width;
                    drawn = true;
                }
                if (!drawn)
                    TextRenderer.DrawText(e.Graphics, (string)_cb.Items[e.Index], e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter);
            }
            e.DrawFocusRectangle();
        }

        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            _cb.Focus();
        }
    }
}
