namespace PurchaseOrderForms.Forms
{
    partial class frmPurchaseOrderPayment
    {
        //Form overrides dispose to clean up the component list.
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Label1 = new System.Windows.Forms.Label();
            this.lblAmountDue = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label2 = new System.Windows.Forms.Label();
            this.dtPaymentDate = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.Label3 = new System.Windows.Forms.Label();
            this.cboPaymentType = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.Label4 = new System.Windows.Forms.Label();
            this.txtAmount = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label5 = new System.Windows.Forms.Label();
            this.txtCheckNumber = new System.Windows.Forms.TextBox();
            this.Label6 = new System.Windows.Forms.Label();
            this.txtNotes = new System.Windows.Forms.TextBox();
            this.cmdSave = new System.Windows.Forms.Button();
            this.cmdCancel = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // Label1
            // 
            this.Label1.Location = new System.Drawing.Point(12, 15);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "Amount Due";
            // 
            // lblAmountDue
            // 
            this.lblAmountDue.Location = new System.Drawing.Point(120, 12);
            this.lblAmountDue.Name = "lblAmountDue";
            this.lblAmountDue.ReadOnly = true;
            this.lblAmountDue.Size = new System.Drawing.Size(150, 23);
            this.lblAmountDue.TabStop = false;
            // 
            // Label2
            // 
            this.Label2.Location = new System.Drawing.Point(12, 44);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(100, 20);
            this.Label2.Text = "Date";
            // 
            // dtPaymentDate
            // 
            this.dtPaymentDate.Location = new System.Drawing.Point(120, 41);
            this.dtPaymentDate.Name = "dtPaymentDate";
            this.dtPaymentDate.Size = new System.Drawing.Size(150, 23);
            this.dtPaymentDate.TabIndex = 0;
            // 
            // Label3
            // 
            this.Label3.Location = new System.Drawing.Point(12, 73);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(100, 20);
            this.Label3.Text = "Payment Type";
            // 
            // cboPaymentType
            // 
            this.cboPaymentType.DisplayMember = "Option_Name";
            this.cboPaymentType.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.cboPaymentType.Location = new System.Drawing.Point(120, 70);
            this.cboPaymentType.Name = "cboPaymentType";
            this.cboPaymentType.Size = new System.Drawing.Size(150, 23);
            this.cboPaymentType.TabIndex = 1;
            this.cboPaymentType.ValueMember = "Option_Name";
            // 
            // Label4
            // 
            this.Label4.Location = new System.Drawing.Point(12, 102);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(100, 20);
            this.Label4.Text = "Amount";
            // 
            // txtAmount
            // 
            this.txtAmount.Location = new System.Drawing.Point(120, 99);
            this.txtAmount.Name = "txtAmount";
            this.txtAmount.Size = new System.Drawing.Size(150, 23);
            this.txtAmount.TabIndex = 2;
            // 
            // Label5
            // 
            this.Label5.Location = new System.Drawing.Point(12, 131);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(100, 20);
            this.Label5.Text = "Check Number";
            // 
            // txtCheckNumber
            // 
            this.txtCheckNumber.Location = new System.Drawing.Point(120, 128);
            this.txtCheckNumber.Name = "txtCheckNumber";
            this.txtCheckNumber.Size = new System.Drawing.Size(150, 23);
            this.txtCheckNumber.TabIndex = 3;
            // 
            // Label6
            // 
            this.Label6.Location = new System.Drawing.Point(12, 160);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(100, 20);
            this.Label6.Text = "Notes";
            // 
            // txtNotes
            // 
            this.txtNotes.Location = new System.Drawing.Point(120, 157);
            this.txtNotes.Multiline = true;
            this.txtNotes.Name = "txtNotes";
            this.txtNotes.Size = new System.Drawing.Size(250, 60);
            this.txtNotes.TabIndex = 4;
            // 
            // cmdSave
            // 
            this.cmdSave.Location = new System.Drawing.Point(194, 228);
            this.cmdSave.Name = "cmdSave";
            this.cmdSave.Size = new System.Drawing.Size(85, 28);
            this.cmdSave.TabIndex = 5;
            this.cmdSave.Text = "Save";
            this.cmdSave.UseVisualStyleBackColor = true;
            this.cmdSave.Click += new System.EventHandler(this.cmdSave_Click);
            // 
            // cmdCancel
            // 
            this.cmdCancel.Location = new System.Drawing.Point(285, 228);
            this.cmdCancel.Name = "cmdCancel";
            this.cmdCancel.Size = new System.Drawing.Size(85, 28);
            this.cmdCancel.TabIndex = 6;
            this.cmdCancel.Text = "Cancel";
            this.cmdCancel.UseVisualStyleBackColor = true;
            this.cmdCancel.Click += new System.EventHandler(this.cmdCancel_Click);
            // 
            // frmPurchaseOrderPayment
            // 
            this.AcceptButton = this.cmdSave;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.cmdCancel;
            this.ClientSize = new System.Drawing.Size(384, 268);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.lblAmountDue);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.dtPaymentDate);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.cboPaymentType);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.txtAmount);
            this.Controls.Add(this.Label5);
            this.Controls.Add(this.txtCheckNumber);
            this.Controls.Add(this.Label6);
            this.Controls.Add(this.txtNotes);
            this.Controls.Add(this.cmdSave);
            this.Controls.Add(this.cmdCancel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmPurchaseOrderPayment";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Purchase Order Payment";
            this.ResumeLayout(false);
            this.PerformLayout();

        }
        internal System.Windows.Forms.Label Label1;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor lblAmountDue;
        internal System.Windows.Forms.Label Label2;
        internal Infragistics.Win.UltraWinSchedule.UltraCalendarCombo dtPaymentDate;
        internal System.Windows.Forms.Label Label3;
        internal Infragistics.Win.UltraWinGrid.UltraCombo cboPaymentType;
        internal System.Windows.Forms.Label Label4;
        internal Infragistics.Win.UltraWinEditors.UltraCurrencyEditor txtAmount;
        internal System.Windows.Forms.Label Label5;
        internal System.Windows.Forms.TextBox txtCheckNumber;
        internal System.Windows.Forms.Label Label6;
        internal System.Windows.Forms.TextBox txtNotes;
        internal System.Windows.Forms.Button cmdSave;
        internal System.Windows.Forms.Button cmdCancel;
    }
}
