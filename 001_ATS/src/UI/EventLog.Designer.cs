namespace ATS.UI
{
    partial class EventLog
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.pnlEventLog = new System.Windows.Forms.Panel();
            this.dgvEventLog = new System.Windows.Forms.DataGridView();
            this.btnSaveToPDF = new System.Windows.Forms.Button();
            this.sfdSaveEventLog = new System.Windows.Forms.SaveFileDialog();
            this.pnlEventLog.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvEventLog)).BeginInit();
            this.SuspendLayout();
            // 
            // pnlEventLog
            // 
            this.pnlEventLog.Controls.Add(this.dgvEventLog);
            this.pnlEventLog.Location = new System.Drawing.Point(0, 0);
            this.pnlEventLog.Name = "pnlEventLog";
            this.pnlEventLog.Size = new System.Drawing.Size(643, 425);
            this.pnlEventLog.TabIndex = 5;
            // 
            // dgvEventLog
            // 
            this.dgvEventLog.AllowUserToAddRows = false;
            this.dgvEventLog.AllowUserToDeleteRows = false;
            this.dgvEventLog.AllowUserToResizeColumns = false;
            this.dgvEventLog.AllowUserToResizeRows = false;
            this.dgvEventLog.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvEventLog.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells;
            this.dgvEventLog.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.dgvEventLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvEventLog.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvEventLog.Location = new System.Drawing.Point(0, 0);
            this.dgvEventLog.MultiSelect = false;
            this.dgvEventLog.Name = "dgvEventLog";
            this.dgvEventLog.ReadOnly = true;
            this.dgvEventLog.RowHeadersVisible = false;
            this.dgvEventLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.dgvEventLog.Size = new System.Drawing.Size(643, 425);
            this.dgvEventLog.TabIndex = 5;
            // 
            // btnSaveToPDF
            // 
            this.btnSaveToPDF.Font = new System.Drawing.Font("Arial", 9.75F);
            this.btnSaveToPDF.Location = new System.Drawing.Point(465, 426);
            this.btnSaveToPDF.Name = "btnSaveToPDF";
            this.btnSaveToPDF.Size = new System.Drawing.Size(178, 35);
            this.btnSaveToPDF.TabIndex = 6;
            this.btnSaveToPDF.Text = "Save To PDF";
            this.btnSaveToPDF.UseVisualStyleBackColor = true;
            this.btnSaveToPDF.Click += new System.EventHandler(this.btnSaveToPDF_Click);
            // 
            // sfdSaveEventLog
            // 
            this.sfdSaveEventLog.DefaultExt = "pdf";
            this.sfdSaveEventLog.Filter = "PDF(*.pdf files)|*.pdf|All files|*.*";
            this.sfdSaveEventLog.Title = "Save Event Log";
            // 
            // EventLog
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(643, 461);
            this.Controls.Add(this.btnSaveToPDF);
            this.Controls.Add(this.pnlEventLog);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "EventLog";
            this.ShowIcon = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Event Log";
            this.pnlEventLog.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvEventLog)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.Panel pnlEventLog;
        private System.Windows.Forms.DataGridView dgvEventLog;
        private System.Windows.Forms.Button btnSaveToPDF;
        private System.Windows.Forms.SaveFileDialog sfdSaveEventLog;
    }
}
