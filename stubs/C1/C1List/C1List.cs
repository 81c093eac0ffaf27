// Stand-in for ComponentOne's C1.Win.C1List.C1List: a list grid on a Windows Forms DataGridView
// (virtual mode) showing the rows and columns held by ListBase.Frame, with its own current row and
// selection (One, ExtendedMulti, or CheckBox with a tick column).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1List
{
    public class C1List : ListBase.Frame
    {
        readonly DataGridView _grid = new DataGridView
        {
            Dock = DockStyle.Fill, VirtualMode = true, ReadOnly = true, AllowUserToAddRows = false,
            AllowUserToDeleteRows = false, AllowUserToResizeRows = false, RowHeadersVisible = false,
            SelectionMode = DataGridViewSelectionMode.FullRowSelect, MultiSelect = false,
            BackgroundColor = SystemColors.Window,
        };
        readonly List<int> _sel = new List<int>();              // selected rows, ascending
        /// <summary>
        /// Each row's style is kept here until a reload or a change of columns, mode or
        /// FetchRowStyles, so it is fetched once. C1List instead raises FetchRowStyle each time a
        /// row is painted.
        /// </summary>
        readonly Dictionary<int, Style> _fetched = new Dictionary<int, Style>();
        SelectionModeEnum _mode = SelectionModeEnum.One;
        int _row = -1, _anchor;
        bool _internal, _fetchStyles;

        public C1List()
        {
            SelectedIndices = new SelectedRowCollection(this);
            Controls.Add(_grid);
            _grid.CellValueNeeded += GridValueNeeded;
            _grid.CellFormatting += GridFormatting;
            _grid.CellMouseDown += GridMouseDown;
            _grid.CurrentCellChanged += GridCurrentCellChanged;
            _grid.KeyUp += (s, e) => { if (_mode == SelectionModeEnum.One && _grid.CurrentCell != null) SelectOnly(_grid.CurrentCell.RowIndex); };
            _grid.Click += (s, e) => OnClick(e);
            _grid.DoubleClick += (s, e) => OnDoubleClick(e);
        }

        protected override Size DefaultSize => new Size(150, 150);

        /// <summary>Raised whenever the current row (Row) changes, by the user or by code.</summary>
        public event EventHandler RowChange;
        /// <summary>Raised once per row (when it is first drawn after a reload) while FetchRowStyles is True.</summary>
        public event EventHandler<FetchRowStyleEventArgs> FetchRowStyle;

        // Designer-only looks.
        public bool AllowSort { get; set; }
        /// <summary>
        /// AllowSort and AllowColMove are only stored in this stub. Its columns are built
        /// NotSortable and cannot be reordered, whereas C1List sorts on a header click and lets the
        /// user drag columns when these are True.
        /// </summary>
        public bool AllowColMove { get; set; }
        public bool ShowHeaderCheckBox { get; set; }
        public PrintInfo PrintInfo { get; } = new PrintInfo();
        public PreviewInfo PreviewInfo { get; } = new PreviewInfo();

        public bool FetchRowStyles
        {
            get => _fetchStyles;
            set { _fetchStyles = value; _fetched.Clear(); _grid.Invalidate(); }
        }

        /// <summary>Columns stretch to fill the list's width.</summary>
        public bool SpringMode
        {
            get => _grid.AutoSizeColumnsMode == DataGridViewAutoSizeColumnsMode.Fill;
            set => _grid.AutoSizeColumnsMode = value ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
        }

        /// <summary>Changing the mode clears the selection; CheckBox adds a tick column in front.</summary>
        public SelectionModeEnum SelectionMode
        {
            get => _mode;
            set { _mode = value; _sel.Clear(); BuildGrid(); }
        }

        public SelectedRowCollection SelectedIndices { get; }

        /// <summary>The (first) selected row, -1 when none; setting it selects that row and makes it current.</summary>
        public int SelectedIndex
        {
            get => _sel.Count > 0 ? _sel[0] : -1;
            set
            {
                if (value < 0) { _sel.Clear(); _grid.Invalidate(); return; }
                SetSelected(value, true);
                Row = value;
            }
        }

        /// <summary>Selects (ticks in CheckBox mode) or unselects a row; in One mode selecting replaces the selection.</summary>
        public void SetSelected(int index, bool selected)
        {
            if (index < 0 || index >= ListCount) throw new ArgumentOutOfRangeException(nameof(index));
            int p = _sel.BinarySearch(index);
            if (selected && p < 0)
            {
                if (_mode == SelectionModeEnum.One) _sel.Clear();
                _sel.Insert(~_sel.BinarySearch(index), index);
            }
            else if (!selected && p >= 0) _sel.RemoveAt(p);
            _grid.Invalidate();
        }

        /// <summary>The current row, whose cells Columns(n).Value/.Text read; -1 when the list is empty.</summary>
        public int Row
        {
            get => _row;
            set
            {
                if (value < 0 || value >= ListCount) return;
                bool changed = value != _row;
                _row = value;
                SyncCurrentCell();
                if (changed) RowChange?.Invoke(this, EventArgs.Empty);
            }
        }

        internal bool IsSelected(int row) => _sel.BinarySearch(row) >= 0;
        internal int SelectedCount => _sel.Count;
        internal int SelectedAt(int i) => _sel[i];

        internal override int CurrentRow => _row;

        internal override void OnRowsReset()
        {
            _sel.Clear();
            _fetched.Clear();
            Quiet(() => { _grid.RowCount = 0; if (_grid.ColumnCount > 0) _grid.RowCount = ListCount; });
            int row = ListCount > 0 ? 0 : -1;
            bool changed = row != _row;
            _row = row;
            SyncCurrentCell();
            _grid.Invalidate();
            if (changed) RowChange?.Invoke(this, EventArgs.Empty);
        }

        internal override void OnRowAdded()
        {
            if (_grid.ColumnCount > 0) Quiet(() => _grid.RowCount = ListCount);
            if (_row < 0) Row = 0;
        }

        internal override void OnColumnsChanged() => BuildGrid();

        internal override void OnColumnChanged(C1DataColumn column)
        {
            int i = Columns.IndexOf(column);
            if (i >= 0 && i + Offset < _grid.ColumnCount) Quiet(() => ApplyColumn(i));
            _grid.Invalidate();
        }

        int Offset => _mode == SelectionModeEnum.CheckBox ? 1 : 0;

        void Quiet(Action a)
        {
            bool was = _internal;
            _internal = true;
            try { a(); } finally { _internal = was; }
        }

        void BuildGrid()
        {
            _fetched.Clear();
            Quiet(() =>
            {
                _grid.Columns.Clear();
                if (Columns.Count == 0) return;     // a DataGridView holds no rows without columns
                if (_mode == SelectionModeEnum.CheckBox)
                    _grid.Columns.Add(new DataGridViewCheckBoxColumn { Width = 24, HeaderText = "", Resizable = DataGridViewTriState.False });
                for (int i = 0; i < Columns.Count; i++)
                {
                    _grid.Columns.Add(new DataGridViewTextBoxColumn { SortMode = DataGridViewColumnSortMode.NotSortable });
                    ApplyColumn(i);
                }
                _grid.RowCount = ListCount;
            });
            SyncCurrentCell();
        }

        void ApplyColumn(int i)
        {
            C1DataColumn c = Columns[i];
            C1DisplayColumn d = c.Display;
            DataGridViewColumn g = _grid.Columns[i + Offset];
            g.HeaderText = c.Caption;
            g.MinimumWidth = 2;
            g.Width = Math.Max(2, d.Width);
            g.Visible = d.Visible && d.Width > 0;
            AlignHorzEnum a = d.Style.HorizontalAlignment;
            g.DefaultCellStyle.Alignment = a == AlignHorzEnum.Center ? DataGridViewContentAlignment.MiddleCenter
                : a == AlignHorzEnum.Far ? DataGridViewContentAlignment.MiddleRight : DataGridViewContentAlignment.MiddleLeft;
        }

        void SyncCurrentCell()
        {
            if (_row < 0 || _row >= _grid.RowCount) return;
            DataGridViewColumn col = _grid.Columns.GetFirstColumn(DataGridViewElementStates.Visible);
            if (col == null) return;
            Quiet(() =>
            {
                try { _grid.CurrentCell = _grid[col.Index, _row]; }
                catch (InvalidOperationException) { }
            });
        }

        void SelectOnly(int row)
        {
            if (_sel.Count == 1 && _sel[0] == row) return;
            _sel.Clear();
            _sel.Add(row);
            _grid.Invalidate();
        }

        void GridValueNeeded(object sender, DataGridViewCellValueEventArgs e)
        {
            int c = e.ColumnIndex - Offset;
            if (c < 0) e.Value = IsSelected(e.RowIndex);
            else if (c < Columns.Count) e.Value = Columns[c].CellText(e.RowIndex);
        }

        void GridFormatting(object sender, DataGridViewCellFormattingEventArgs e)
        {
            int r = e.RowIndex;
            if (r < 0) return;
            DataGridViewCellStyle st = e.CellStyle;
            if (AlternatingRows) Apply(st, r % 2 == 0 ? EvenRowStyle : OddRowStyle);
            if (_fetchStyles && FetchRowStyle != null)
            {
                if (!_fetched.TryGetValue(r, out Style s))
                {
                    s = new Style();
                    FetchRowStyle(this, new FetchRowStyleEventArgs(r, s));
                    _fetched[r] = s;
                }
                Apply(st, s);
            }
            if (IsSelected(r)) Apply(st, SelectedStyle);
            // The grid's own selection is not shown: the selection drawn is this list's.
            st.SelectionBackColor = st.BackColor;
            st.SelectionForeColor = st.ForeColor;
        }

        static void Apply(DataGridViewCellStyle st, Style s)
        {
            if (!s.BackColor.IsEmpty) st.BackColor = s.BackColor;
            if (!s.ForeColor.IsEmpty) st.ForeColor = s.ForeColor;
            if (s.Font != null) st.Font = s.Font;
        }

        void GridMouseDown(object sender, DataGridViewCellMouseEventArgs e)
        {
            if (e.RowIndex < 0 || e.Button != MouseButtons.Left) return;
            int r = e.RowIndex;
            if (_mode == SelectionModeEnum.CheckBox) SetSelected(r, !IsSelected(r));
            else if (_mode == SelectionModeEnum.ExtendedMulti && (ModifierKeys & Keys.Shift) != 0)
            {
                _sel.Clear();
                for (int i = Math.Min(_anchor, r); i <= Math.Max(_anchor, r) && i < ListCount; i++) _sel.Add(i);
                _grid.Invalidate();
            }
            else if (_mode == SelectionModeEnum.ExtendedMulti && (ModifierKeys & Keys.Control) != 0)
            {
                SetSelected(r, !IsSelected(r));
                _anchor = r;
            }
            else { SelectOnly(r); _anchor = r; }
        }

        void GridCurrentCellChanged(object sender, EventArgs e)
        {
            if (_internal || _grid.CurrentCell == null) return;
            int r = _grid.CurrentCell.RowIndex;
            if (r == _row) return;
            _row = r;
            RowChange?.Invoke(this, EventArgs.Empty);
        }

        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            _grid.Focus();
        }

        protected override void OnContextMenuStripChanged(EventArgs e)
        {
            base.OnContextMenuStripChanged(e);
            _grid.ContextMenuStrip = ContextMenuStrip;
        }
    }

    /// <summary>The selected (in CheckBox mode: ticked) rows, ascending.</summary>
    public class SelectedRowCollection
    {
        readonly C1List _owner;
        internal SelectedRowCollection(C1List owner) { _owner = owner; }
        public int Count => _owner.SelectedCount;
        public int this[int index] => _owner.SelectedAt(index);
        public void Add(int row) => _owner.SetSelected(row, true);
    }
}
