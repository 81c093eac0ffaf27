// Stand-in for the ComponentOne C1.Win.C1Input controls, which no registry serves.
// Each control derives from the matching Windows Forms control and holds only the members
// that CYVELIA sets, reads or handles; designer-only looks are plain properties.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace C1.Win.C1Input
{
    public enum VisualStyle { Custom, System, Office2007Blue, Office2007Black, Office2007Silver, Office2010Blue }
    public enum VerticalAlignEnum { Top, Middle, Center, Bottom }
    public enum FormatTypeEnum { DefaultFormat, UseEvent, CustomFormat, GeneralNumber, Currency, FixedPoint, StandardNumber, Percent, Scientific, Integer, Hexadecimal, YesNo, TrueFalse, OnOff, GeneralDate, LongDate, MediumDate, ShortDate, LongTime, MediumTime, ShortTime, ShortDateMask }
    [Flags] public enum FormatInfoInheritFlags { None = 0 }
    [Flags] public enum MaskInfoInheritFlags { None = 0 }

    public class FormatInfo
    {
        public FormatTypeEnum FormatType { get; set; }
        public FormatInfoInheritFlags Inherit { get; set; }
    }

    public class MaskInfo
    {
        public MaskInfoInheritFlags Inherit { get; set; }
    }

    public class CalendarInfo
    {
        public CultureInfo CurrentCulture { get; set; }
        public Font Font { get; set; }
        public VisualStyle VisualStyle { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }
    }

    public class C1Button : Button, ISupportInitialize
    {
        /// <summary>
        /// These styles are only stored in this stub and nothing draws with them, whereas the
        /// ComponentOne controls change their look by VisualStyle.
        /// </summary>
        public VisualStyle VisualStyle { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class C1PictureBox : PictureBox { }

    public class C1Label : Label, ISupportInitialize
    {
        private object _value;
        public Color BorderColor { get; set; }
        public bool TextDetached { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }

        /// <summary>The value shown as the label's text, unless TextDetached keeps the two apart.</summary>
        [Bindable(true)]
        public object Value
        {
            get { return _value; }
            set { _value = value; if (!TextDetached) Text = Convert.ToString(value); }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class C1TextBox : TextBox, ISupportInitialize
    {
        /// <summary>
        /// BorderColor is only stored in this stub, so no border is drawn in it, unlike C1TextBox,
        /// which paints its border in this colour.
        /// </summary>
        public Color BorderColor { get; set; }
        public VerticalAlignEnum VerticalAlign { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }
        public FormatInfo EditFormat { get; } = new FormatInfo();
        public MaskInfo MaskInfo { get; } = new MaskInfo();

        /// <summary>With a mask, the box holds nothing until a letter or digit is typed.</summary>
        public string EditMask { get; set; } = "";

        public override string Text
        {
            get
            {
                string s = base.Text;
                if (!string.IsNullOrEmpty(EditMask) && !HasLetterOrDigit(s)) return "";
                return s;
            }
            set { base.Text = value; }
        }

        public object Value
        {
            get { return Text; }
            set { Text = Convert.ToString(value); }
        }

        private static bool HasLetterOrDigit(string s)
        {
            foreach (char c in s) if (char.IsLetterOrDigit(c)) return true;
            return false;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A number box: Value is a Decimal; with FormatType Currency the text is pt-BR currency.</summary>
    public class C1NumericEdit : TextBox, ISupportInitialize
    {
        private static readonly CultureInfo PtBr = new CultureInfo("pt-BR");
        private decimal _value;

        public event EventHandler ValueChanged;
        public FormatTypeEnum FormatType { get; set; }
        public FormatInfo EditFormat { get; } = new FormatInfo();
        public Padding ImagePadding { get; set; }
        public VerticalAlignEnum VerticalAlign { get; set; }
        public Color BorderColor { get; set; }

        public object Value
        {
            get { return _value; }
            // In this stub null or DBNull become 0, so the box never holds an empty value, unlike
            // C1NumericEdit, whose Value can be DBNull.
            set { SetValue(value == null || value is DBNull ? 0m : Convert.ToDecimal(value), true); }
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            decimal d;
            string s = base.Text.Replace("R$", "").Trim();
            if (decimal.TryParse(s, NumberStyles.Number, PtBr, out d)) SetValue(d, false);
        }

        protected override void OnLostFocus(EventArgs e)
        {
            base.Text = Format(_value);
            base.OnLostFocus(e);
        }

        private void SetValue(decimal d, bool show)
        {
            bool changed = d != _value;
            _value = d;
            if (show) base.Text = Format(d);
            if (changed) ValueChanged?.Invoke(this, EventArgs.Empty);
        }

        private string Format(decimal d)
        {
            return FormatType == FormatTypeEnum.Currency ? d.ToString("C2", PtBr) : d.ToString(PtBr);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A date box whose Value holds a Date.</summary>
    public class C1DateEdit : DateTimePicker, ISupportInitialize
    {
        public bool AllowSpinLoop { get; set; }
        public FormatTypeEnum FormatType { get; set; }
        public Padding ImagePadding { get; set; }
        public VerticalAlignEnum VerticalAlign { get; set; }
        public VisualStyle VisualStyleBaseStyle { get; set; }
        public CalendarInfo Calendar { get; } = new CalendarInfo();
        public BorderStyle BorderStyle { get; set; }

        public C1DateEdit() { Format = DateTimePickerFormat.Short; }

        public new object Value
        {
            get { return base.Value; }
            // Convert.ToDateTime throws on DBNull and turns null into DateTime.MinValue, which
            // DateTimePicker rejects as below its MinDate. So this stub cannot hold an empty date,
            // unlike C1DateEdit, whose Value may be DBNull.
            set { base.Value = Convert.ToDateTime(value); }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class C1ComboBox : ComboBox, ISupportInitialize
    {
        public bool AllowSpinLoop { get; set; }
        public Color BorderColor { get; set; }
        public BorderStyle BorderStyle { get; set; }
        public int GapHeight { get; set; }
        public Padding ImagePadding { get; set; }
        public string ItemsDisplayMember { get; set; }
        public string ItemsValueMember { get; set; }
        public VerticalAlignEnum VerticalAlign { get; set; }

        /// <summary>A read-only combo keeps its text and takes no typing.</summary>
        public bool ReadOnly
        {
            get { return !Enabled; }
            set { Enabled = !value; }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
