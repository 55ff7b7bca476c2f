namespace ATS.UI.UserControls
{
    partial class ucTimer
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        private void InitializeComponent()
        {
            this.tblTimer = new System.Windows.Forms.TableLayoutPanel();
            this.lblTimerUnit = new System.Windows.Forms.Label();
            this.lblTimerName = new System.Windows.Forms.Label();
            this.nudTimerValue = new System.Windows.Forms.NumericUpDown();
            this.tbTimerScale = new System.Windows.Forms.TrackBar();
            this.tblTimer.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudTimerValue)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbTimerScale)).BeginInit();
            this.SuspendLayout();
            // 
            // tblTimer
            // 
            this.tblTimer.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tblTimer.ColumnCount = 4;
            this.tblTimer.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40F));
            this.tblTimer.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20F));
            this.tblTimer.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10F));
            this.tblTimer.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30F));
            this.tblTimer.Controls.Add(this.lblTimerUnit, 2, 0);
            this.tblTimer.Controls.Add(this.lblTimerName, 0, 0);
            this.tblTimer.Controls.Add(this.nudTimerValue, 1, 0);
            this.tblTimer.Controls.Add(this.tbTimerScale, 3, 0);
            this.tblTimer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tblTimer.Location = new System.Drawing.Point(0, 0);
            this.tblTimer.Name = "tblTimer";
            this.tblTimer.RowCount = 1;
            this.tblTimer.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tblTimer.Size = new System.Drawing.Size(602, 33);
            this.tblTimer.TabIndex = 3;
            // 
            // lblTimerUnit
            // 
            this.lblTimerUnit.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTimerUnit.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTimerUnit.Location = new System.Drawing.Point(363, 1);
            this.lblTimerUnit.Name = "lblTimerUnit";
            this.lblTimerUnit.Size = new System.Drawing.Size(53, 31);
            this.lblTimerUnit.TabIndex = 9;
            this.lblTimerUnit.Text = "Sec";
            this.lblTimerUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblTimerName
            // 
            this.lblTimerName.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblTimerName.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTimerName.Location = new System.Drawing.Point(4, 1);
            this.lblTimerName.Name = "lblTimerName";
            this.lblTimerName.Size = new System.Drawing.Size(232, 31);
            this.lblTimerName.TabIndex = 0;
            this.lblTimerName.Text = "Timer Name";
            this.lblTimerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.lblTimerName.Click += new System.EventHandler(this.lblTimerName_Click);
            // 
            // nudTimerValue
            // 
            this.nudTimerValue.Dock = System.Windows.Forms.DockStyle.Fill;
            this.nudTimerValue.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.nudTimerValue.Location = new System.Drawing.Point(243, 4);
            this.nudTimerValue.Name = "nudTimerValue";
            this.nudTimerValue.Size = new System.Drawing.Size(113, 22);
            this.nudTimerValue.TabIndex = 5;
            this.nudTimerValue.ValueChanged += new System.EventHandler(this.nudTimerValue_ValueChanged);
            // 
            // tbTimerScale
            // 
            this.tbTimerScale.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbTimerScale.Location = new System.Drawing.Point(423, 4);
            this.tbTimerScale.Name = "tbTimerScale";
            this.tbTimerScale.Size = new System.Drawing.Size(175, 25);
            this.tbTimerScale.TabIndex = 7;
            this.tbTimerScale.TickStyle = System.Windows.Forms.TickStyle.None;
            this.tbTimerScale.Scroll += new System.EventHandler(this.tbTimerScale_Scroll);
            // 
            // ucTimer
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tblTimer);
            this.Name = "ucTimer";
            this.Size = new System.Drawing.Size(602, 33);
            this.Load += new System.EventHandler(this.ucTimer_Load);
            this.tblTimer.ResumeLayout(false);
            this.tblTimer.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudTimerValue)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbTimerScale)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tblTimer;
        private System.Windows.Forms.Label lblTimerName;
        private System.Windows.Forms.NumericUpDown nudTimerValue;
        private System.Windows.Forms.TrackBar tbTimerScale;
        private System.Windows.Forms.Label lblTimerUnit;
    }
}
