// Stand-in for Microsoft Excel's automation object (ProgId "Excel.Application") and the Excel
// constants the program names. Only the members frmSelVerbasPendentes calls late-bound: a workbook
// with one sheet whose cells are kept in memory; setting Visible = True writes the sheet's values,
// tab-separated, to $CYVELIA_STUBS_DIR/excel/ (default: <temp>/cyvelia-stubs) and prints the path.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;

namespace Excel
{
    public enum Constants { xlCenter = -4108 }
    public enum XlBordersIndex { xlEdgeLeft = 7, xlEdgeTop = 8, xlEdgeBottom = 9, xlEdgeRight = 10, xlInsideVertical = 11, xlInsideHorizontal = 12 }
    public enum XlLineStyle { xlContinuous = 1, xlDouble = -4119 }
    public enum XlBorderWeight { xlThin = 2 }

    [ProgId("Excel.Application")]
    public class Application
    {
        private bool visible;
        public Workbooks Workbooks { get; } = new Workbooks();
        public bool DisplayAlerts { get; set; } = true;

        // Closes the workbook unsaved.
        public void Quit() { Workbooks.Active = null; }

        public Range Range(string address)
        {
            if (Workbooks.Active == null) throw new InvalidOperationException("No workbook open: call Workbooks.Add first.");
            return new Range(Workbooks.Active, address);
        }

        public bool Visible
        {
            get { return visible; }
            set
            {
                visible = value;
                if (value && Workbooks.Active != null) Workbooks.Active.Write();
            }
        }
    }

    public class Workbooks
    {
        internal Sheet Active;
        public Sheet Add() { Active = new Sheet(); return Active; }
    }

    public class Sheet
    {
        internal readonly Dictionary<(int Row, int Col), object> Cells = new Dictionary<(int, int), object>();

        internal void Write()
        {
            string dir = Path.Combine(Environment.GetEnvironmentVariable("CYVELIA_STUBS_DIR") ?? Path.Combine(Path.GetTempPath(), "cyvelia-stubs"), "excel");
            Directory.CreateDirectory(dir);
            string path = Path.Combine(dir, "pasta-" + DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + ".tsv");
            int rows = Cells.Count == 0 ? 0 : Cells.Keys.Max(k => k.Row), cols = Cells.Count == 0 ? 0 : Cells.Keys.Max(k => k.Col);
            var sb = new StringBuilder();
            for (int r = 1; r <= rows; r++)
            {
                var line = new string[cols];
                for (int c = 1; c <= cols; c++)
                    line[c - 1] = Cells.TryGetValue((r, c), out var v) ? Convert.ToString(v).Replace('\t', ' ').Replace('\n', ' ') : "";
                sb.Append(string.Join("\t", line)).Append('\n');
            }
            File.WriteAllText(path, sb.ToString(), new UTF8Encoding(false));
            Console.WriteLine("Excel: " + path);
        }
    }

    public class Range
    {
        private readonly Sheet sheet;
        // 1-based bounds; a whole-column address ("A:L") has rows 1..int.MaxValue.
        internal readonly int Row1, Col1, Row2, Col2;

        internal Range(Sheet sheet, string address)
        {
            this.sheet = sheet;
            string[] parts = address.Split(':');
            (Row1, Col1) = Parse(parts[0], 1);
            (Row2, Col2) = parts.Length > 1 ? Parse(parts[1], int.MaxValue) : (Row1, Col1);
        }

        private static (int, int) Parse(string cell, int noRow)
        {
            int i = 0, col = 0;
            string s = cell.Trim().ToUpperInvariant();
            while (i < s.Length && char.IsLetter(s[i])) col = col * 26 + (s[i++] - 'A' + 1);
            // Absolute addresses such as "$A$1" and row-only ones such as "1:3" throw here, though
            // Excel accepts both.
            if (col == 0) throw new ArgumentException("Invalid range: " + cell);
            return (i < s.Length ? int.Parse(s.Substring(i)) : noRow, col);
        }

        public object Value
        {
            // A range of several cells gives only its top-left value here, where Excel returns a
            // two-dimensional array.
            get { return sheet.Cells.TryGetValue((Row1, Col1), out var v) ? v : null; }
            set
            {
                // Excel fills whole columns; this stub refuses them.
                if (Row2 == int.MaxValue) throw new NotSupportedException("Value on whole columns");
                for (int r = Row1; r <= Row2; r++)
                    for (int c = Col1; c <= Col2; c++)
                        if (value == null) sheet.Cells.Remove((r, c)); else sheet.Cells[(r, c)] = value;
            }
        }

        /// <summary>
        /// Merging, font and alignment are only stored and change no cell, whereas Excel applies
        /// them to the range.
        /// </summary>
        public bool MergeCells { get; set; }

        public Font Font { get; } = new Font();
        public object HorizontalAlignment { get; set; }
        public Range EntireColumn => new Range(sheet, ColumnName(Col1) + ":" + ColumnName(Col2));

        private static string ColumnName(int col)
        {
            string name = "";
            for (; col > 0; col = (col - 1) / 26) name = (char)('A' + (col - 1) % 26) + name;
            return name;
        }

        // Widths have no meaning in the text the sheet is written to.
        public void AutoFit() { }

        /// <summary>
        /// Each call returns a new Border that nothing keeps, so border settings change no cell,
        /// unlike Excel.
        /// </summary>
        public Border Borders(XlBordersIndex index) => new Border { Index = index };
    }

    public class Font
    {
        public string Name { get; set; }
        public object Size { get; set; }
        public bool Bold { get; set; }
    }

    public class Border
    {
        public XlBordersIndex Index { get; set; }
        public object LineStyle { get; set; }
        public object ColorIndex { get; set; }
        public object TintAndShade { get; set; }
        public object Weight { get; set; }
    }
}
