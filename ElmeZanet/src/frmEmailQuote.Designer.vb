<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailQuote
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmailQuote))
        Me.pnHeader = New System.Windows.Forms.Panel
        Me.label3 = New System.Windows.Forms.Label
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnMenu = New System.Windows.Forms.Panel
        Me.tsFormMenu = New System.Windows.Forms.ToolStrip
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbClostProducts = New System.Windows.Forms.ToolStripButton
        Me.pnMain = New System.Windows.Forms.Panel
        Me.cmdPreviewQuote = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEmailQuoteAttachment = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEmailQuoteTo = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtEmailQuoteSubject = New System.Windows.Forms.TextBox
        Me.txtEmailQuoteFrom = New System.Windows.Forms.TextBox
        Me.txtEmailQuoteBody = New Pavonis.Html.Editor.HtmlEditorControl
        Me.pnHeader.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMenu.SuspendLayout()
        Me.tsFormMenu.SuspendLayout()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnHeader
        '
        Me.pnHeader.BackgroundImage = CType(resources.GetObject("pnHeader.BackgroundImage"), System.Drawing.Image)
        Me.pnHeader.Controls.Add(Me.label3)
        Me.pnHeader.Controls.Add(Me.pictureBox1)
        Me.pnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnHeader.Name = "pnHeader"
        Me.pnHeader.Size = New System.Drawing.Size(564, 55)
        Me.pnHeader.TabIndex = 1
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.BackColor = System.Drawing.Color.Transparent
        Me.label3.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.label3.ForeColor = System.Drawing.Color.White
        Me.label3.Location = New System.Drawing.Point(57, 9)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(147, 27)
        Me.label3.TabIndex = 5
        Me.label3.Text = "Email Quote"
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.pictureBox1.BackgroundImage = CType(resources.GetObject("pictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(3, 0)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.pictureBox1.TabIndex = 4
        Me.pictureBox1.TabStop = False
        '
        'pnMenu
        '
        Me.pnMenu.Controls.Add(Me.tsFormMenu)
        Me.pnMenu.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnMenu.Location = New System.Drawing.Point(470, 55)
        Me.pnMenu.Name = "pnMenu"
        Me.pnMenu.Size = New System.Drawing.Size(94, 525)
        Me.pnMenu.TabIndex = 2
        '
        'tsFormMenu
        '
        Me.tsFormMenu.BackColor = System.Drawing.Color.Transparent
        Me.tsFormMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsFormMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsFormMenu.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.tsFormMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEdit, Me.ToolStripSeparator2, Me.tsbClostProducts})
        Me.tsFormMenu.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsFormMenu.Location = New System.Drawing.Point(0, 0)
        Me.tsFormMenu.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsFormMenu.Name = "tsFormMenu"
        Me.tsFormMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsFormMenu.Size = New System.Drawing.Size(94, 525)
        Me.tsFormMenu.TabIndex = 3
        Me.tsFormMenu.Text = "ToolStrip1"
        '
        'tsbEdit
        '
        Me.tsbEdit.Image = CType(resources.GetObject("tsbEdit.Image"), System.Drawing.Image)
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Size = New System.Drawing.Size(92, 67)
        Me.tsbEdit.Text = "Send Email"
        Me.tsbEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEdit.ToolTipText = "Send Email"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(92, 6)
        '
        'tsbClostProducts
        '
        Me.tsbClostProducts.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbClostProducts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbClostProducts.Image = CType(resources.GetObject("tsbClostProducts.Image"), System.Drawing.Image)
        Me.tsbClostProducts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClostProducts.Name = "tsbClostProducts"
        Me.tsbClostProducts.Size = New System.Drawing.Size(92, 52)
        Me.tsbClostProducts.Text = "Close Product Information"
        Me.tsbClostProducts.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbClostProducts.ToolTipText = "Close Email Quote"
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.txtEmailQuoteBody)
        Me.pnMain.Controls.Add(Me.cmdPreviewQuote)
        Me.pnMain.Controls.Add(Me.Label2)
        Me.pnMain.Controls.Add(Me.txtEmailQuoteAttachment)
        Me.pnMain.Controls.Add(Me.Label1)
        Me.pnMain.Controls.Add(Me.txtEmailQuoteTo)
        Me.pnMain.Controls.Add(Me.Label19)
        Me.pnMain.Controls.Add(Me.Label17)
        Me.pnMain.Controls.Add(Me.Label18)
        Me.pnMain.Controls.Add(Me.txtEmailQuoteSubject)
        Me.pnMain.Controls.Add(Me.txtEmailQuoteFrom)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 55)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(470, 525)
        Me.pnMain.TabIndex = 3
        '
        'cmdPreviewQuote
        '
        Me.cmdPreviewQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdPreviewQuote.Location = New System.Drawing.Point(349, 455)
        Me.cmdPreviewQuote.Name = "cmdPreviewQuote"
        Me.cmdPreviewQuote.Size = New System.Drawing.Size(97, 41)
        Me.cmdPreviewQuote.TabIndex = 128
        Me.cmdPreviewQuote.Text = "Preview Quote"
        Me.cmdPreviewQuote.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(15, 410)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 16)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Quote Attachment"
        '
        'txtEmailQuoteAttachment
        '
        Me.txtEmailQuoteAttachment.BackColor = System.Drawing.Color.White
        Me.txtEmailQuoteAttachment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailQuoteAttachment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailQuoteAttachment.Location = New System.Drawing.Point(15, 426)
        Me.txtEmailQuoteAttachment.Name = "txtEmailQuoteAttachment"
        Me.txtEmailQuoteAttachment.ReadOnly = True
        Me.txtEmailQuoteAttachment.Size = New System.Drawing.Size(431, 23)
        Me.txtEmailQuoteAttachment.TabIndex = 126
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(231, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "Quote To"
        '
        'txtEmailQuoteTo
        '
        Me.txtEmailQuoteTo.BackColor = System.Drawing.Color.White
        Me.txtEmailQuoteTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailQuoteTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailQuoteTo.Location = New System.Drawing.Point(231, 33)
        Me.txtEmailQuoteTo.Name = "txtEmailQuoteTo"
        Me.txtEmailQuoteTo.Size = New System.Drawing.Size(213, 23)
        Me.txtEmailQuoteTo.TabIndex = 124
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(11, 102)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(152, 16)
        Me.Label19.TabIndex = 123
        Me.Label19.Text = "Quote Email Body"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(12, 60)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(173, 16)
        Me.Label17.TabIndex = 121
        Me.Label17.Text = "Quote Subject"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(12, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(152, 16)
        Me.Label18.TabIndex = 120
        Me.Label18.Text = "Quote From"
        '
        'txtEmailQuoteSubject
        '
        Me.txtEmailQuoteSubject.BackColor = System.Drawing.Color.White
        Me.txtEmailQuoteSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailQuoteSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailQuoteSubject.Location = New System.Drawing.Point(12, 76)
        Me.txtEmailQuoteSubject.Name = "txtEmailQuoteSubject"
        Me.txtEmailQuoteSubject.Size = New System.Drawing.Size(431, 23)
        Me.txtEmailQuoteSubject.TabIndex = 119
        '
        'txtEmailQuoteFrom
        '
        Me.txtEmailQuoteFrom.BackColor = System.Drawing.Color.White
        Me.txtEmailQuoteFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailQuoteFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailQuoteFrom.Location = New System.Drawing.Point(12, 33)
        Me.txtEmailQuoteFrom.Name = "txtEmailQuoteFrom"
        Me.txtEmailQuoteFrom.Size = New System.Drawing.Size(213, 23)
        Me.txtEmailQuoteFrom.TabIndex = 118
        '
        'txtEmailQuoteBody
        '
        Me.txtEmailQuoteBody.InnerText = Nothing
        Me.txtEmailQuoteBody.Location = New System.Drawing.Point(12, 121)
        Me.txtEmailQuoteBody.Name = "txtEmailQuoteBody"
        Me.txtEmailQuoteBody.NavigateAction = Pavonis.Html.Editor.NavigateActionOption.BlankWindow
        Me.txtEmailQuoteBody.ScrollBars = Pavonis.Html.Editor.DisplayScrollBarOption.ShowBoth
        Me.txtEmailQuoteBody.Size = New System.Drawing.Size(431, 286)
        Me.txtEmailQuoteBody.TabIndex = 130
        Me.txtEmailQuoteBody.ToolbarDock = System.Windows.Forms.DockStyle.Top
        '
        'frmEmailQuote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 580)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.pnMenu)
        Me.Controls.Add(Me.pnHeader)
        Me.Name = "frmEmailQuote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email Quote"
        Me.pnHeader.ResumeLayout(False)
        Me.pnHeader.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMenu.ResumeLayout(False)
        Me.pnMenu.PerformLayout()
        Me.tsFormMenu.ResumeLayout(False)
        Me.tsFormMenu.PerformLayout()
        Me.pnMain.ResumeLayout(False)
        Me.pnMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnHeader As System.Windows.Forms.Panel
    Friend WithEvents pnMenu As System.Windows.Forms.Panel
    Friend WithEvents tsFormMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsbClostProducts As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    Friend WithEvents cmdPreviewQuote As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEmailQuoteAttachment As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEmailQuoteTo As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtEmailQuoteSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailQuoteFrom As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtEmailQuoteBody As Pavonis.Html.Editor.HtmlEditorControl
End Class
