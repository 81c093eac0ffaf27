// Stand-in for the helper types of ComponentOne's C1.Win.C1List (columns, splits, styles, enums,
// event args and the designer-only "looks" holders), written from what CYVELIA's code uses.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using C1.Win.C1List.ListBase;

namespace C1.Win.C1List
{
    public enum DataModeEnum { Normal = 0, AddItem = 1 }
    public enum SelectionModeEnum { One = 1, ExtendedMulti = 3, CheckBox = 4 }
    public enum AlignHorzEnum { Near, Center, Far }
    public enum LineStyleEnum { None }
    public enum VisualStyle { Office2007Blue, Office2010Blue }
    public enum ComboStyleEnum { DropdownList }
    public enum ScrollBarStyleEnum { None }
    public enum DropdownPositionEnum { LeftWhenPossible, AbsoluteRight, ForceRight }

    /// <summary>Colours, font and alignment of rows (EvenRowStyle, FetchRowStyle's CellStyle...) or of a display column.</summary>
    public class Style
    {
        Font _font; Color _back, _fore; AlignHorzEnum _align = AlignHorzEnum.Near;
        internal Action Changed;
        public Font Font { get => _font; set { _font = value; Changed?.Invoke(); } }
        public Color BackColor { get => _back; set { _back = value; Changed?.Invoke(); } }
        public Color ForeColor { get => _fore; set { _fore = value; Changed?.Invoke(); } }
        public AlignHorzEnum HorizontalAlignment { get => _align; set { _align = value; Changed?.Invoke(); } }
    }

    /// <summary>
    /// One column of a list or combo. Unless it names a field of the bound table (columns built from the
    /// fields do), column n shows field n of the data: ListaCombo sets captions by position.
    /// </summary>
    public class C1DataColumn
    {
        string _caption = "", _format = "";
        internal Frame Owner;
        internal string DataField = "";
        internal readonly C1DisplayColumn Display;

        public C1DataColumn() { Display = new C1DisplayColumn(this); }

        public string Caption { get => _caption; set { _caption = value ?? ""; Changed(); } }
        /// <summary>"Currency", "Short Date", "Short Time" format in pt-BR; anything else shows the plain value.</summary>
        public string NumberFormat { get => _format; set { _format = value ?? ""; Changed(); } }
        /// <summary>Raw value of this column in the current row (null when there is none).</summary>
        public object Value => CellValue(Owner == null ? -1 : Owner.CurrentRow);
        /// <summary>Formatted text of this column in the current row.</summary>
        public string Text => Frame.Format(Value, _format);
        /// <summary>Raw value of this column in any row, DBNull included.</summary>
        public object CellValue(int row) => Owner?.Cell(row, Owner.FieldOf(this));

        internal string CellText(int row) => Frame.Format(CellValue(row), _format);
        internal void Changed() => Owner?.OnColumnChanged(this);

        internal C1DataColumn Clone()
        {
            var c = new C1DataColumn { _caption = _caption, _format = _format, DataField = DataField };
            c.Display.CopyFrom(Display);
            return c;
        }
    }

    public class C1DataColumnCollection
    {
        readonly Frame _owner;
        readonly List<C1DataColumn> _list = new List<C1DataColumn>();
        internal C1DataColumnCollection(Frame owner) { _owner = owner; }

        public int Count => _list.Count;
        public C1DataColumn this[int index] => _list[index];

        /// <summary>A column object that already belongs to a list (ParametrosCombo adds the same one twice) goes in as a copy.</summary>
        public int Add(C1DataColumn column)
        {
            Put(column);
            _owner.OnColumnsChanged();
            return _list.Count - 1;
        }

        public void Clear()
        {
            foreach (var c in _list) c.Owner = null;
            _list.Clear();
            _owner.OnColumnsChanged();
        }

        internal int IndexOf(C1DataColumn column) => _list.IndexOf(column);

        /// <summary>Adds one column per name (a field name, or "" for AddItem parts) and notifies once.</summary>
        internal void AddFields(IEnumerable<string> fields)
        {
            foreach (var f in fields) Put(new C1DataColumn { Caption = f, DataField = f });
            _owner.OnColumnsChanged();
        }

        void Put(C1DataColumn column)
        {
            if (column == null) throw new ArgumentNullException(nameof(column));
            if (column.Owner != null) column = column.Clone();
            column.Owner = _owner;
            _list.Add(column);
        }
    }

    /// <summary>How one column is shown: Splits(0).DisplayColumns(i).</summary>
    public class C1DisplayColumn
    {
        readonly C1DataColumn _col;
        int _width = 100; bool _visible = true;
        internal C1DisplayColumn(C1DataColumn col) { _col = col; Style = new Style { Changed = col.Changed }; }

        public int Width { get => _width; set { _width = value; _col.Changed(); } }
        public bool Visible { get => _visible; set { _visible = value; _col.Changed(); } }
        public Style Style { get; }

        internal void CopyFrom(C1DisplayColumn d)
        {
            _width = d._width; _visible = d._visible;
            Style.Font = d.Style.Font; Style.BackColor = d.Style.BackColor; Style.ForeColor = d.Style.ForeColor;
            Style.HorizontalAlignment = d.Style.HorizontalAlignment;
        }
    }

    public class C1DisplayColumnCollection
    {
        readonly Frame _owner;
        internal C1DisplayColumnCollection(Frame owner) { _owner = owner; }
        public int Count => _owner.Columns.Count;
        public C1DisplayColumn this[int index] => _owner.Columns[index].Display;
    }

    /// <summary>The lists have a single split, Splits(0).</summary>
    public class Split
    {
        internal Split(Frame owner) { DisplayColumns = new C1DisplayColumnCollection(owner); }
        public C1DisplayColumnCollection DisplayColumns { get; }
    }

    public class SplitCollection
    {
        readonly Split _split;
        internal SplitCollection(Frame owner) { _split = new Split(owner); }
        public int Count => 1;
        public Split this[int index] => index == 0 ? _split : throw new ArgumentOutOfRangeException(nameof(index));
    }

    public class FetchRowStyleEventArgs : EventArgs
    {
        internal FetchRowStyleEventArgs(int row, Style style) { Row = row; CellStyle = style; }
        public int Row { get; }
        /// <summary>BackColor/ForeColor/Font set here are applied to the whole row.</summary>
        public Style CellStyle { get; }
    }

    // Designer-only looks.
    public class GridLines { public LineStyleEnum Style { get; set; } }
    public class ScrollBarInfo { public ScrollBarStyleEnum Style { get; set; } }
    public class PrintInfo { public PageSettings PageSettings { get; set; } }
    public class PreviewInfo
    {
        public Point Location { get; set; }
        public Size Size { get; set; }
        public double ZoomFactor { get; set; } = 100;
    }
}
