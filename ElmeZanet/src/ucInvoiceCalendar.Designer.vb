<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucInvoiceCalendar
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
        Me.umInvoiceCalendar = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        CType(Me.umInvoiceCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'umInvoiceCalendar
        '
        Me.umInvoiceCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.umInvoiceCalendar.Location = New System.Drawing.Point(0, 0)
        Me.umInvoiceCalendar.Name = "umInvoiceCalendar"
        Me.umInvoiceCalendar.ScrollbarVisible = False
        Me.umInvoiceCalendar.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.umInvoiceCalendar.Size = New System.Drawing.Size(859, 625)
        Me.umInvoiceCalendar.TabIndex = 0
        Me.umInvoiceCalendar.WeekendDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.Compressed
        '
        'ucInvoiceCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.umInvoiceCalendar)
        Me.Name = "ucInvoiceCalendar"
        Me.Size = New System.Drawing.Size(859, 625)
        CType(Me.umInvoiceCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents umInvoiceCalendar As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle

End Class
