// Stand-in for ComponentOne's C1.Win.C1List.ListBase.Frame, the common base of C1List and C1Combo:
// holds the rows (a bound DataTable or AddItem rows), the columns and the shared looks.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;

namespace C1.Win.C1List.ListBase
{
    public abstract class Frame : Control, ISupportInitialize
    {
        internal static readonly CultureInfo PtBR = new CultureInfo("pt-BR");
        DataTable _bound;
        readonly List<object[]> _items = new List<object[]>();

        protected Frame()
        {
            Columns = new C1DataColumnCollection(this);
            Splits = new SplitCollection(this);
        }

        public C1DataColumnCollection Columns { get; }
        public SplitCollection Splits { get; }
        public DataModeEnum DataMode { get; set; }
        /// <summary>Splits the text given to AddItem into the row's cells.</summary>
        public char AddItemSeparator { get; set; } = ';';

        public Style EvenRowStyle { get; } = new Style();
        public Style OddRowStyle { get; } = new Style();
        public Style SelectedStyle { get; } = new Style { BackColor = SystemColors.Highlight, ForeColor = SystemColors.HighlightText };
        public Style HighLightRowStyle { get; } = new Style();
        public bool AlternatingRows { get; set; }

        // Designer-only looks.
        public string Caption { get; set; } = "";
        public bool AllowColSelect { get; set; }
        public int ColumnCaptionHeight { get; set; }
        public int ColumnFooterHeight { get; set; }
        public Color DeadAreaBackColor { get; set; }
        public int ItemHeight { get; set; }
        public long MatchEntryTimeout { get; set; }
        public string PropBag { get; set; } = "";
        public List<Image> Images { get; } = new List<Image>();
        public GridLines RowDivider { get; } = new GridLines();
        public Color RowSubDividerColor { get; set; }
        public System.Windows.Forms.BorderStyle BorderStyle { get; set; }
        public ScrollBarInfo HScrollBar { get; } = new ScrollBarInfo();

        /// <summary>
        /// A DataTable whose rows the control shows (anything else unbinds). With no columns defined, one
        /// column per field is built; defined columns are kept and show the fields by position.
        /// </summary>
        public object DataSource
        {
            get => _bound;
            set
            {
                _bound = value as DataTable;
                _items.Clear();
                if (_bound != null && Columns.Count == 0)
                    Columns.AddFields(_bound.Columns.Cast<DataColumn>().Select(c => c.ColumnName));
                OnRowsReset();
            }
        }

        public int ListCount => _bound != null ? _bound.Rows.Count : _items.Count;

        /// <summary>Adds a row whose cells are the parts of item split on AddItemSeparator.</summary>
        public void AddItem(string item)
        {
            if (_bound != null) { _bound = null; OnRowsReset(); }
            string[] parts = (item ?? "").Split(AddItemSeparator);
            _items.Add(parts);
            if (Columns.Count == 0) Columns.AddFields(parts.Select(p => ""));
            OnRowAdded();
        }

        /// <summary>Removes every row (AddItem rows and the bound table); the columns stay.</summary>
        public void ClearItems()
        {
            _bound = null;
            _items.Clear();
            OnRowsReset();
        }

        /// <summary>Removes every column; the rows stay and show again once columns are added.</summary>
        public void ClearFields() => Columns.Clear();

        public void BeginInit() { }
        public void EndInit() { }

        internal abstract int CurrentRow { get; }
        internal abstract void OnRowsReset();
        internal abstract void OnRowAdded();
        internal abstract void OnColumnsChanged();
        internal abstract void OnColumnChanged(C1DataColumn column);

        internal object Cell(int row, int field)
        {
            if (row < 0 || row >= ListCount || field < 0) return null;
            if (_bound != null) return field < _bound.Columns.Count ? _bound.Rows[row][field] : null;
            object[] cells = _items[row];
            return field < cells.Length ? cells[field] : null;
        }

        internal int FieldOf(C1DataColumn column)
        {
            if (_bound != null && column.DataField != "")
            {
                int i = _bound.Columns.IndexOf(column.DataField);
                if (i >= 0) return i;
            }
            return Columns.IndexOf(column);
        }

        /// <summary>Field named by a DisplayMember/ValueMember: a field name, else a column caption, else fallback.</summary>
        internal int MemberField(string member, int fallback)
        {
            if (string.IsNullOrEmpty(member)) return fallback;
            if (_bound != null)
                for (int i = 0; i < _bound.Columns.Count; i++)
                    if (string.Equals(_bound.Columns[i].ColumnName, member, StringComparison.OrdinalIgnoreCase)) return i;
            for (int i = 0; i < Columns.Count; i++)
                if (string.Equals(Columns[i].Caption, member, StringComparison.OrdinalIgnoreCase)) return FieldOf(Columns[i]);
            return fallback;
        }

        internal static string Format(object value, string numberFormat)
        {
            if (value == null || value is DBNull) return "";
            string f = numberFormat == "Currency" ? "C" : numberFormat == "Short Date" ? "d" : numberFormat == "Short Time" ? "t" : null;
            if (f == "t" && value is TimeSpan ts && ts.Ticks >= 0) value = DateTime.MinValue.Add(ts);
            if (f != null && value is IFormattable x && !(value is string))
            {
                try { return x.ToString(f, PtBR); } catch (FormatException) { }
            }
            return Convert.ToString(value, PtBR);
        }
    }
}
