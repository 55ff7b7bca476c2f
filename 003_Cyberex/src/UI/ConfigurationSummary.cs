/*
 * Shows a configuration table in a read-only grid and turns its button clicks into events for the
 * controller built in the constructor. Callers set IsSaveEnable and IsWriteEnable before the form
 * loads. Load applies them to the buttons and then raises LoadConfigurationSummary, after which
 * SetGridViewData can bind the table.
 */
namespace Cyberex.UI {
    using System;
    using System.Data;
    using System.Windows.Forms;
    using Cyberex;
	using Cyberex.View;
    using Cyberex.Controller;
    
    
    public partial class ConfigurationSummary : Form,IConfigurationSummaryView
    {
		ConfigurationSummaryController controller;
        public event EventHandler<EventArgs>LoadConfigurationSummary;
        public event EventHandler<EventArgs>SaveConfigurationToFile;
        public event EventHandler<EventArgs>WriteConfigurationToDevice;
        public ConfigurationSummary() {
            InitializeComponent();
            controller = new ConfigurationSummaryController(this);
        }
        public string FileName { get; set; }
        public bool IsSaveEnable {get; set;}
        public bool IsWriteEnable {get; set;}
        /// <summary>
        /// The flags are read only here, so changing them after the form has loaded does not change
        /// the buttons.
        /// </summary>
        void ConfigurationSummary_Load(object sender, EventArgs e)
        {
            btnWriteToDevice.Enabled = IsWriteEnable ;
            btnSaveToFile.Enabled = IsSaveEnable;
            if(LoadConfigurationSummary != null)
            {
                LoadConfigurationSummary(this, EventArgs.Empty);
            }
        }
        public void SetGridViewData(DataTable configurationSummaryTable)
        {
            dgvConfigurationSummary.DataSource = configurationSummaryTable;
            // Columns 0 to 3 are made non-sortable, so the bound table must have at least four
            // columns or the Columns indexer throws.
            for(int i = 0;i <= 3;i++)
            {
                dgvConfigurationSummary.Columns[i].SortMode = DataGridViewColumnSortMode.NotSortable;
            }
        }
		void btnSaveToFile_Click(object sender, EventArgs e)
        {
        	if(sfdSaveConfigurationFile.ShowDialog() == DialogResult.OK)
        	{
        		// FileName is set before the event is raised so the handler can read the chosen
        		// path; a cancelled dialog raises nothing.
        		FileName = sfdSaveConfigurationFile.FileName;
				if(SaveConfigurationToFile != null)
                {        				
        				SaveConfigurationToFile(this,EventArgs.Empty);
                }
			}
        }
		void btnWriteToDevice_Click(object sender, EventArgs e)
        {
			if(WriteConfigurationToDevice != null)
            {
					WriteConfigurationToDevice(this,EventArgs.Empty);
            }
        }
        void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
