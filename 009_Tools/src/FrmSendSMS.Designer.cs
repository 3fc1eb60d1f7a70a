namespace Tools
{
    partial class FrmSendSMS
    {
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.panel2 = new System.Windows.Forms.Panel();
            this.lblTitle = new Telerik.WinControls.UI.RadLabel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.btnOk = new Telerik.WinControls.UI.RadButton();
            this.btnCancel = new Telerik.WinControls.UI.RadButton();
            this.lblCount = new System.Windows.Forms.Label();
            this.lblRemSMS = new System.Windows.Forms.Label();
            this.lblMsg = new System.Windows.Forms.Label();
            this.grbReciver = new System.Windows.Forms.GroupBox();
            this.grdPersons = new AccWin.AccTools.azDataGridViw();
            this.sendDataGridViewCheckBoxColumn = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            this.nameDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.mobileDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.value1DataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.value2DataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.dsTempBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.dsTemp = new DorraTia.dsTemp();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.txtTemplate = new System.Windows.Forms.TextBox();
            this.lblTempleteCount = new System.Windows.Forms.Label();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.txtSample = new System.Windows.Forms.TextBox();
            this.lblSampleCount = new System.Windows.Forms.Label();
            this.txtLineNumber = new DorraTia.azNumericUpDown();
            this.btnSendSample = new Telerik.WinControls.UI.RadButton();
            this.panel2.SuspendLayout();
            this.panel1.SuspendLayout();
            this.grbReciver.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdPersons)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dsTempBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dsTemp)).BeginInit();
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtLineNumber)).BeginInit();
            this.SuspendLayout();
            //
            // panel2
            //
            this.panel2.Controls.Add(this.lblTitle);
            this.panel2.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel2.Size = new System.Drawing.Size(1000, 34);
            //
            // lblTitle
            //
            this.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTitle.AutoSize = false;
            this.lblTitle.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            //
            // panel1
            //
            this.panel1.Controls.Add(this.lblCount);
            this.panel1.Controls.Add(this.lblRemSMS);
            this.panel1.Controls.Add(this.btnCancel);
            this.panel1.Controls.Add(this.btnOk);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel1.Size = new System.Drawing.Size(1000, 44);
            //
            // btnOk
            //
            this.btnOk.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left;
            this.btnOk.Location = new System.Drawing.Point(112, 8);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new System.Drawing.Size(96, 28);
            this.btnOk.Text = "ارسال";
            this.btnOk.Click += new System.EventHandler(this.btnOk_Click);
            //
            // btnCancel
            //
            this.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left;
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Location = new System.Drawing.Point(8, 8);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(96, 28);
            this.btnCancel.Text = "بستن";
            //
            // lblCount
            //
            this.lblCount.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
            this.lblCount.AutoSize = true;
            this.lblCount.Location = new System.Drawing.Point(660, 14);
            this.lblCount.Name = "lblCount";
            //
            // lblRemSMS
            //
            this.lblRemSMS.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left;
            this.lblRemSMS.AutoSize = true;
            this.lblRemSMS.Location = new System.Drawing.Point(230, 14);
            this.lblRemSMS.Name = "lblRemSMS";
            //
            // lblMsg
            //
            this.lblMsg.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblMsg.ForeColor = System.Drawing.Color.DarkRed;
            this.lblMsg.Size = new System.Drawing.Size(1000, 24);
            this.lblMsg.Name = "lblMsg";
            this.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            //
            // grbReciver
            //
            this.grbReciver.Controls.Add(this.grdPersons);
            this.grbReciver.Dock = System.Windows.Forms.DockStyle.Right;
            this.grbReciver.Name = "grbReciver";
            this.grbReciver.Text = "گیرندگان";
            this.grbReciver.Size = new System.Drawing.Size(667, 458);
            //
            // grdPersons
            //
            this.grdPersons.AllowUserToAddRows = false;
            this.grdPersons.AllowUserToDeleteRows = false;
            this.grdPersons.AutoGenerateColumns = false;
            this.grdPersons.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.sendDataGridViewCheckBoxColumn,
            this.nameDataGridViewTextBoxColumn,
            this.mobileDataGridViewTextBoxColumn,
            this.value1DataGridViewTextBoxColumn,
            this.value2DataGridViewTextBoxColumn});
            this.grdPersons.DataMember = "Names";
            this.grdPersons.DataSource = this.dsTempBindingSource;
            this.grdPersons.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdPersons.Name = "grdPersons";
            this.grdPersons.CurrentCellChanged += new System.EventHandler(this.grdPersons_CurrentCellChanged);
            //
            // sendDataGridViewCheckBoxColumn
            //
            this.sendDataGridViewCheckBoxColumn.DataPropertyName = "Send";
            this.sendDataGridViewCheckBoxColumn.HeaderText = "ارسال";
            this.sendDataGridViewCheckBoxColumn.Name = "sendDataGridViewCheckBoxColumn";
            this.sendDataGridViewCheckBoxColumn.Width = 50;
            //
            // nameDataGridViewTextBoxColumn
            //
            this.nameDataGridViewTextBoxColumn.DataPropertyName = "Name";
            this.nameDataGridViewTextBoxColumn.HeaderText = "نام";
            this.nameDataGridViewTextBoxColumn.Name = "nameDataGridViewTextBoxColumn";
            this.nameDataGridViewTextBoxColumn.Width = 180;
            //
            // mobileDataGridViewTextBoxColumn
            //
            this.mobileDataGridViewTextBoxColumn.DataPropertyName = "Mobile";
            this.mobileDataGridViewTextBoxColumn.HeaderText = "موبایل";
            this.mobileDataGridViewTextBoxColumn.Name = "mobileDataGridViewTextBoxColumn";
            this.mobileDataGridViewTextBoxColumn.Width = 110;
            //
            // value1DataGridViewTextBoxColumn
            //
            this.value1DataGridViewTextBoxColumn.DataPropertyName = "Value1";
            this.value1DataGridViewTextBoxColumn.DefaultCellStyle.Format = "N0";
            this.value1DataGridViewTextBoxColumn.HeaderText = "مبلغ";
            this.value1DataGridViewTextBoxColumn.Name = "value1DataGridViewTextBoxColumn";
            this.value1DataGridViewTextBoxColumn.Width = 110;
            //
            // value2DataGridViewTextBoxColumn
            //
            this.value2DataGridViewTextBoxColumn.DataPropertyName = "Value2";
            this.value2DataGridViewTextBoxColumn.DefaultCellStyle.Format = "N0";
            this.value2DataGridViewTextBoxColumn.HeaderText = "مانده";
            this.value2DataGridViewTextBoxColumn.Name = "value2DataGridViewTextBoxColumn";
            this.value2DataGridViewTextBoxColumn.Width = 110;
            //
            // dsTempBindingSource
            //
            this.dsTempBindingSource.DataSource = this.dsTemp;
            this.dsTempBindingSource.Position = 0;
            //
            // dsTemp
            //
            this.dsTemp.DataSetName = "dsTemp";
            //
            // groupBox1
            //
            this.groupBox1.Controls.Add(this.txtTemplate);
            this.groupBox1.Controls.Add(this.lblTempleteCount);
            this.groupBox1.Dock = System.Windows.Forms.DockStyle.Top;
            this.groupBox1.Size = new System.Drawing.Size(333, 190);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Text = "متن پیامک («نام»، «مبلغ»، «مانده»)";
            //
            // txtTemplate
            //
            this.txtTemplate.Multiline = true;
            this.txtTemplate.Dock = System.Windows.Forms.DockStyle.Fill;
            this.txtTemplate.Name = "txtTemplate";
            this.txtTemplate.Size = new System.Drawing.Size(327, 146);
            this.txtTemplate.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.txtTemplate.TextChanged += new System.EventHandler(this.txtTemplate_TextChanged);
            //
            // lblTempleteCount
            //
            this.lblTempleteCount.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblTempleteCount.Height = 22;
            this.lblTempleteCount.Name = "lblTempleteCount";
            this.lblTempleteCount.Click += new System.EventHandler(this.lblTempleteCount_Click);
            //
            // groupBox2
            //
            this.groupBox2.Controls.Add(this.txtSample);
            this.groupBox2.Controls.Add(this.lblSampleCount);
            this.groupBox2.Controls.Add(this.txtLineNumber);
            this.groupBox2.Controls.Add(this.btnSendSample);
            this.groupBox2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(333, 268);
            this.groupBox2.Text = "نمونه پیامک ردیف جاری";
            //
            // txtSample
            //
            this.txtSample.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.txtSample.Location = new System.Drawing.Point(6, 20);
            this.txtSample.Multiline = true;
            this.txtSample.Name = "txtSample";
            this.txtSample.ReadOnly = true;
            this.txtSample.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.txtSample.Size = new System.Drawing.Size(321, 170);
            this.txtSample.TextChanged += new System.EventHandler(this.txtSample_TextChanged);
            //
            // lblSampleCount
            //
            this.lblSampleCount.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right;
            this.lblSampleCount.AutoSize = true;
            this.lblSampleCount.Location = new System.Drawing.Point(183, 198);
            this.lblSampleCount.Name = "lblSampleCount";
            //
            // txtLineNumber
            //
            this.txtLineNumber.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right;
            this.txtLineNumber.Location = new System.Drawing.Point(147, 231);
            this.txtLineNumber.Maximum = 99999999999m;
            this.txtLineNumber.Name = "txtLineNumber";
            this.txtLineNumber.Size = new System.Drawing.Size(180, 22);
            //
            // btnSendSample
            //
            this.btnSendSample.Anchor = System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left;
            this.btnSendSample.Location = new System.Drawing.Point(6, 228);
            this.btnSendSample.Name = "btnSendSample";
            this.btnSendSample.Size = new System.Drawing.Size(110, 28);
            this.btnSendSample.Text = "ارسال نمونه";
            this.btnSendSample.Click += new System.EventHandler(this.btnSendSample_Click);
            //
            // FrmSendSMS
            //
            this.AcceptButton = this.btnOk;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new System.Drawing.Size(1000, 560);
            this.Controls.Add(this.groupBox2);
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.grbReciver);
            this.Controls.Add(this.lblMsg);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.panel2);
            this.Name = "FrmSendSMS";
            this.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "ارسال پیامک";
            this.Load += new System.EventHandler(this.FrmSendSMS_Load);
            this.ResizeBegin += new System.EventHandler(this.frmSendSMS_ResizeBegin);
            this.ResizeEnd += new System.EventHandler(this.frmSendSMS_ResizeEnd);
            this.Resize += new System.EventHandler(this.frmSendSMS_Resize);
            this.panel2.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.grbReciver.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.grdPersons)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dsTempBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dsTemp)).EndInit();
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtLineNumber)).EndInit();
            this.ResumeLayout(false);
        }
    }
}
