// Stand-in for Infragistics.Win.UltraWinEditors and UltraWinMaskedEdit: the currency and numeric
// editors, on a System.Windows.Forms.TextBox. Value reads back what was set or typed; masks and
// appearances style only and are kept as plain values.
using System;
using System.ComponentModel;
using System.Globalization;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinMaskedEdit
{
    public enum MaskMode { Raw, IncludeLiterals }
}

namespace Infragistics.Win.UltraWinEditors
{
    public enum NumericType { Integer, Double }

    public abstract class EditorTextBox : TextBox, ISupportInitialize
    {
        protected EditorTextBox()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
        }

        public Appearance Appearance { get; set; } = new Appearance();
        public string MaskInput { get; set; }
        public object PromptChar { get; set; }

        public new UIElementBorderStyle BorderStyle
        {
            set { base.BorderStyle = value == UIElementBorderStyle.None ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    /// <summary>An amount: Value is the text read as a number (0 when empty), and setting it shows it with two decimals.</summary>
    public class UltraCurrencyEditor : EditorTextBox
    {
        public UltraCurrencyEditor()
        {
            TextAlign = HorizontalAlignment.Right;
            Value = 0m;
        }

        public UIElementButtonStyle ButtonStyle { get; set; }
        public UltraWinMaskedEdit.MaskMode MaskDisplayMode { get; set; }

        public decimal Value
        {
            get
            {
                decimal value;
                return decimal.TryParse(Text, NumberStyles.Currency, CultureInfo.CurrentCulture, out value) ? value : 0m;
            }
            set { Text = value.ToString("N2", CultureInfo.CurrentCulture); }
        }
    }

    /// <summary>A number: Value is the text read as a number, or null when the text is empty.</summary>
    public class UltraNumericEditor : EditorTextBox
    {
        public UltraNumericEditor()
        {
            TextAlign = HorizontalAlignment.Right;
        }

        public string NullText { get; set; }
        public NumericType NumericType { get; set; }

        public object Value
        {
            get
            {
                double value;
                if (!double.TryParse(Text, NumberStyles.Any, CultureInfo.CurrentCulture, out value)) return null;
                if (NumericType == NumericType.Integer) return (int)Math.Round(value);
                return value;
            }
            set { Text = value == null || value is DBNull ? "" : Convert.ToString(value, CultureInfo.CurrentCulture); }
        }
    }
}
