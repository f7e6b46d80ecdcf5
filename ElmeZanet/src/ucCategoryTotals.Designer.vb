<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCategoryTotals
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PieChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Dim ChartTextAppearance1 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.ucCategories = New Infragistics.Win.UltraWinChart.UltraChart
        Me.pnGraphDateRange = New System.Windows.Forms.Panel
        Me.cmdRunReport = New Infragistics.Win.Misc.UltraButton
        Me.dtToDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.dtFromDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblNoData = New System.Windows.Forms.Label
        CType(Me.ucCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGraphDateRange.SuspendLayout()
        CType(Me.dtToDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ucCategories
        '
        Me.ucCategories.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ucCategories.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucCategories.Axis.PE = PaintElement1
        Me.ucCategories.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucCategories.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucCategories.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucCategories.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucCategories.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.X.LineThickness = 1
        Me.ucCategories.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucCategories.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.X.MajorGridLines.Visible = True
        Me.ucCategories.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucCategories.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.X.MinorGridLines.Visible = False
        Me.ucCategories.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucCategories.Axis.X.Visible = True
        Me.ucCategories.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucCategories.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.X2.Labels.ItemFormatString = ""
        Me.ucCategories.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucCategories.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucCategories.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.X2.Labels.Visible = False
        Me.ucCategories.Axis.X2.LineThickness = 1
        Me.ucCategories.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucCategories.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.X2.MajorGridLines.Visible = True
        Me.ucCategories.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucCategories.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.X2.MinorGridLines.Visible = False
        Me.ucCategories.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucCategories.Axis.X2.Visible = False
        Me.ucCategories.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucCategories.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucCategories.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucCategories.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucCategories.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.Y.LineThickness = 1
        Me.ucCategories.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucCategories.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.Y.MajorGridLines.Visible = True
        Me.ucCategories.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucCategories.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.Y.MinorGridLines.Visible = False
        Me.ucCategories.Axis.Y.TickmarkInterval = 10
        Me.ucCategories.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucCategories.Axis.Y.Visible = True
        Me.ucCategories.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucCategories.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucCategories.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucCategories.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucCategories.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.Y2.Labels.Visible = False
        Me.ucCategories.Axis.Y2.LineThickness = 1
        Me.ucCategories.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucCategories.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.Y2.MajorGridLines.Visible = True
        Me.ucCategories.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucCategories.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.Y2.MinorGridLines.Visible = False
        Me.ucCategories.Axis.Y2.TickmarkInterval = 10
        Me.ucCategories.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucCategories.Axis.Y2.Visible = False
        Me.ucCategories.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucCategories.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.Z.Labels.ItemFormatString = ""
        Me.ucCategories.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucCategories.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.Z.Labels.Visible = False
        Me.ucCategories.Axis.Z.LineThickness = 1
        Me.ucCategories.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucCategories.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.Z.MajorGridLines.Visible = True
        Me.ucCategories.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucCategories.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.Z.MinorGridLines.Visible = False
        Me.ucCategories.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucCategories.Axis.Z.Visible = False
        Me.ucCategories.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucCategories.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucCategories.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucCategories.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucCategories.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucCategories.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucCategories.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucCategories.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.Axis.Z2.Labels.Visible = False
        Me.ucCategories.Axis.Z2.LineThickness = 1
        Me.ucCategories.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucCategories.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.Z2.MajorGridLines.Visible = True
        Me.ucCategories.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucCategories.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucCategories.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucCategories.Axis.Z2.MinorGridLines.Visible = False
        Me.ucCategories.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucCategories.Axis.Z2.Visible = False
        Me.ucCategories.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucCategories.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ucCategories.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ucCategories.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ucCategories.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ucCategories.Effects.Effects.Add(GradientEffect1)
        Me.ucCategories.EmptyChartText = "No Data To Display"
        Me.ucCategories.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right
        Me.ucCategories.Legend.Visible = True
        Me.ucCategories.Location = New System.Drawing.Point(43, 23)
        Me.ucCategories.Name = "ucCategories"
        ChartTextAppearance1.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance1.ClipText = False
        ChartTextAppearance1.Column = -2
        ChartTextAppearance1.ItemFormatString = "<DATA_VALUE:00.00>"
        ChartTextAppearance1.Row = -2
        ChartTextAppearance1.Visible = True
        PieChartAppearance1.ChartText.Add(ChartTextAppearance1)
        Me.ucCategories.PieChart = PieChartAppearance1
        Me.ucCategories.Size = New System.Drawing.Size(321, 191)
        Me.ucCategories.TabIndex = 0
        Me.ucCategories.TitleTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ucCategories.TitleTop.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ucCategories.TitleTop.Text = "Product Sales by Category"
        Me.ucCategories.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.ucCategories.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'pnGraphDateRange
        '
        Me.pnGraphDateRange.Controls.Add(Me.cmdRunReport)
        Me.pnGraphDateRange.Controls.Add(Me.dtToDate)
        Me.pnGraphDateRange.Controls.Add(Me.Label10)
        Me.pnGraphDateRange.Controls.Add(Me.dtFromDate)
        Me.pnGraphDateRange.Controls.Add(Me.Label21)
        Me.pnGraphDateRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnGraphDateRange.Location = New System.Drawing.Point(0, 0)
        Me.pnGraphDateRange.Name = "pnGraphDateRange"
        Me.pnGraphDateRange.Size = New System.Drawing.Size(380, 57)
        Me.pnGraphDateRange.TabIndex = 3
        '
        'cmdRunReport
        '
        Me.cmdRunReport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cmdRunReport.Location = New System.Drawing.Point(228, 24)
        Me.cmdRunReport.Name = "cmdRunReport"
        Me.cmdRunReport.Size = New System.Drawing.Size(127, 23)
        Me.cmdRunReport.TabIndex = 148
        Me.cmdRunReport.Text = "Update Graph"
        '
        'dtToDate
        '
        Me.dtToDate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtToDate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.dtToDate.DateButtons.Add(DateButton1)
        Me.dtToDate.Location = New System.Drawing.Point(124, 26)
        Me.dtToDate.Name = "dtToDate"
        Me.dtToDate.NonAutoSizeHeight = 21
        Me.dtToDate.Size = New System.Drawing.Size(98, 21)
        Me.dtToDate.TabIndex = 147
        Me.dtToDate.Value = New Date(2009, 10, 30, 0, 0, 0, 0)
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(121, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "To Due"
        '
        'dtFromDate
        '
        Me.dtFromDate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtFromDate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.dtFromDate.DateButtons.Add(DateButton2)
        Me.dtFromDate.Location = New System.Drawing.Point(9, 26)
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.NonAutoSizeHeight = 21
        Me.dtFromDate.Size = New System.Drawing.Size(100, 21)
        Me.dtFromDate.TabIndex = 145
        Me.dtFromDate.Value = New Date(2009, 10, 30, 0, 0, 0, 0)
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(6, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 16)
        Me.Label21.TabIndex = 144
        Me.Label21.Text = "From Date"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblNoData)
        Me.Panel1.Controls.Add(Me.ucCategories)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 57)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(380, 255)
        Me.Panel1.TabIndex = 4
        '
        'lblNoData
        '
        Me.lblNoData.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoData.Location = New System.Drawing.Point(5, 56)
        Me.lblNoData.Name = "lblNoData"
        Me.lblNoData.Size = New System.Drawing.Size(359, 199)
        Me.lblNoData.TabIndex = 1
        Me.lblNoData.Text = "There are no records to display within the date range you have selected."
        Me.lblNoData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucCategoryTotals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnGraphDateRange)
        Me.Name = "ucCategoryTotals"
        Me.Size = New System.Drawing.Size(380, 312)
        CType(Me.ucCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGraphDateRange.ResumeLayout(False)
        Me.pnGraphDateRange.PerformLayout()
        CType(Me.dtToDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ucCategories As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents pnGraphDateRange As System.Windows.Forms.Panel
    Friend WithEvents cmdRunReport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dtToDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtFromDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblNoData As System.Windows.Forms.Label

End Class
