// Stand-in for Infragistics.Win.UltraWinChart and Infragistics.UltraChart: the chart shows its
// title and its DataSource plainly, as a read-only System.Windows.Forms.DataGridView. The axis,
// colour, legend and pie settings are kept as plain values.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Shared.Styles
{
    public enum AxisLabelLayoutBehaviors { None, Auto }

    public enum AxisTickStyle { Percentage, Smart }

    /// <summary>
    /// Only two chart types are defined, while UltraChart has many more. The value is stored, and
    /// the grid is shown whatever it is.
    /// </summary>
    public enum ChartType { ColumnChart, PieChart }

    public enum ColorModels { LinearRange, CustomLinear }

    /// <summary>
    /// Only Left and Right are defined, while UltraChart can also place the legend at Top or
    /// Bottom. This legend is never drawn.
    /// </summary>
    public enum LegendLocation { Left, Right }

    public enum LineDrawStyle { Solid, Dot }

    public enum PaintElementType { None }

    public enum TextOrientation { Horizontal, VerticalLeftFacing }
}

namespace Infragistics.UltraChart.Resources.Appearance
{
    public class ChartTextAppearance
    {
        public Font ChartTextFont { get; set; }
        public bool ClipText { get; set; }
        public int Column { get; set; }
        public string ItemFormatString { get; set; }
        public int Row { get; set; }
        public bool Visible { get; set; }
    }

    public class GradientEffect
    {
    }

    public class PaintElement
    {
        public PaintElementType ElementType { get; set; }
        public Color Fill { get; set; }
    }

    public class PieChartAppearance
    {
        public Collection<ChartTextAppearance> ChartText { get; } = new Collection<ChartTextAppearance>();
    }

    public class AxisAppearance
    {
        public Color BackColor { get; set; }
        public PaintElement PE { get; set; }
        public AxisItem X { get; } = new AxisItem();
        public AxisItem X2 { get; } = new AxisItem();
        public AxisItem Y { get; } = new AxisItem();
        public AxisItem Y2 { get; } = new AxisItem();
        public AxisItem Z { get; } = new AxisItem();
        public AxisItem Z2 { get; } = new AxisItem();
    }

    public class AxisItem
    {
        public AxisLabelAppearance Labels { get; } = new AxisLabelAppearance();
        public int LineThickness { get; set; }
        public GridlinesAppearance MajorGridLines { get; } = new GridlinesAppearance();
        public GridlinesAppearance MinorGridLines { get; } = new GridlinesAppearance();
        public int TickmarkInterval { get; set; }
        public AxisTickStyle TickmarkStyle { get; set; }
        public bool Visible { get; set; }
    }

    public class AxisLabelAppearance
    {
        public Font Font { get; set; }
        public Color FontColor { get; set; }
        public StringAlignment HorizontalAlign { get; set; }
        public string ItemFormatString { get; set; }
        public LabelLayoutAppearance Layout { get; } = new LabelLayoutAppearance();
        public TextOrientation Orientation { get; set; }
        public SeriesLabelsAppearance SeriesLabels { get; } = new SeriesLabelsAppearance();
        public StringAlignment VerticalAlign { get; set; }
        public bool Visible { get; set; }
    }

    public class SeriesLabelsAppearance
    {
        public Font Font { get; set; }
        public Color FontColor { get; set; }
        public string FormatString { get; set; }
        public StringAlignment HorizontalAlign { get; set; }
        public LabelLayoutAppearance Layout { get; } = new LabelLayoutAppearance();
        public TextOrientation Orientation { get; set; }
        public StringAlignment VerticalAlign { get; set; }
    }

    public class LabelLayoutAppearance
    {
        public AxisLabelLayoutBehaviors Behavior { get; set; }
    }

    public class GridlinesAppearance
    {
        public byte AlphaLevel { get; set; }
        public Color Color { get; set; }
        public LineDrawStyle DrawStyle { get; set; }
        public bool Visible { get; set; }
    }

    public class ColorAppearance
    {
        public byte AlphaLevel { get; set; }
        public Color ColorBegin { get; set; }
        public Color ColorEnd { get; set; }
        public ColorModels ModelStyle { get; set; }
    }

    public class EffectsAppearance
    {
        public Collection<GradientEffect> Effects { get; } = new Collection<GradientEffect>();
    }

    public class LegendAppearance
    {
        public LegendLocation Location { get; set; }
        public bool Visible { get; set; }
    }

    /// <summary>
    /// These properties are set-only and write straight to the title label, while Infragistics lets
    /// them be read back. One built outside UltraChart has no label, so any set throws
    /// NullReferenceException.
    /// </summary>
    public class TitleAppearance
    {
        internal Label Label;

        public Font Font
        {
            set { Label.Font = value; }
        }

        public StringAlignment HorizontalAlign
        {
            set { Label.TextAlign = value == StringAlignment.Center ? ContentAlignment.MiddleCenter : value == StringAlignment.Far ? ContentAlignment.MiddleRight : ContentAlignment.MiddleLeft; }
        }

        public string Text
        {
            set { Label.Text = value; }
        }
    }

    public class WinTooltipAppearance
    {
        public Color HighlightFillColor { get; set; }
        public Color HighlightOutlineColor { get; set; }
    }
}

namespace Infragistics.Win.UltraWinChart
{
    public class UltraChart : Control, ISupportInitialize
    {
        private readonly DataGridView table = new DataGridView
        {
            Dock = DockStyle.Fill,
            ReadOnly = true,
            AllowUserToAddRows = false,
            AllowUserToDeleteRows = false,
            RowHeadersVisible = false,
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
        };
        private readonly Label title = new Label { Dock = DockStyle.Top, AutoSize = false, Height = 24 };

        public UltraChart()
        {
            Controls.Add(table);
            Controls.Add(title);
            TitleTop = new TitleAppearance { Label = title };
        }

        public AxisAppearance Axis { get; } = new AxisAppearance();
        public ChartType ChartType { get; set; }
        public ColorAppearance ColorModel { get; } = new ColorAppearance();
        public EffectsAppearance Effects { get; } = new EffectsAppearance();
        /// <summary>
        /// The text is stored only. An empty DataSource shows an empty grid, not this text as
        /// UltraChart would.
        /// </summary>
        public string EmptyChartText { get; set; }
        public LegendAppearance Legend { get; } = new LegendAppearance();
        public PieChartAppearance PieChart { get; set; } = new PieChartAppearance();
        public TitleAppearance TitleTop { get; }
        public WinTooltipAppearance Tooltips { get; } = new WinTooltipAppearance();

        public object DataSource
        {
            get { return table.DataSource; }
            set { table.DataSource = value; }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}
