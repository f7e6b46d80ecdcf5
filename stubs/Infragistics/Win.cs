// Stand-in for Infragistics.Win and Infragistics.Win.Misc: appearances (styling only, kept as
// plain values), the shared enums, the value-list interface, and the button, group box and tiles
// on their System.Windows.Forms counterparts.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    public enum Alpha { Default, Opaque, Transparent, UseAlphaLevel }

    public enum DefaultableBoolean { Default, True, False }

    public enum EmbeddableElementDisplayStyle { Default, Office2003, Office2007, OfficeXP }

    public enum GradientAlignment { Default, Element }

    public enum GradientStyle { Default, Horizontal, Vertical }

    public enum HeaderStyle { Default, WindowsXPCommand }

    public enum TextTrimming { Default, EllipsisCharacter }

    public enum UIElementBorderStyle { Default, Dotted, None, Solid }

    public enum UIElementButtonStyle { Default, Borderless, Button, Button3D, Flat }

    /// <summary>A list of values with display texts that a grid column picks from (the combo).</summary>
    public interface IValueList
    {
    }

    /// <summary>Colours, font and picture of an element; the stand-ins draw with the system look.</summary>
    public class Appearance
    {
        public Color BackColor { get; set; }
        public Color BackColor2 { get; set; }
        public GradientAlignment BackGradientAlignment { get; set; }
        public GradientStyle BackGradientStyle { get; set; }
        public Color BorderColor { get; set; }
        public FontData FontData { get; } = new FontData();
        public Color ForeColor { get; set; }
        public object Image { get; set; }
        public string TextHAlignAsString { get; set; }
        public TextTrimming TextTrimming { get; set; }
        public Alpha ThemedElementAlpha { get; set; }
    }

    public class FontData
    {
        public string BoldAsString { get; set; }
        public string Name { get; set; }
        public float SizeInPoints { get; set; }
    }
}

namespace Infragistics.Win.Misc
{
    public class UltraButton : Button
    {
        public UIElementButtonStyle ButtonStyle { get; set; }
    }

    public class UltraGroupBox : GroupBox, ISupportInitialize
    {
        public Appearance Appearance { get; set; } = new Appearance();

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public class UltraTile : GroupBox
    {
    }

    public class UltraTilePanel : FlowLayoutPanel
    {
    }
}
