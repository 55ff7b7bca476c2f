/*
 * When the view raises SaveData, each profile XML file in view.ProfileFiles is read into a table.
 * The table is split at a "|END|" marker into numeric values and padded text values, and both are
 * written to the device profile slot numbered by the dictionary key minus one. Processing stops at
 * the first failed write, and a single message reports the overall result.
 */
using System;
using ATS.View;
using System.Xml;
using System.Data;
using System.Linq;
using ATS.Classes;
using System.Collections.Generic;

namespace ATS.Controller
{
    /// <summary>
    /// This class handles the controlling part between the model and the View
    /// </summary>
    public class UpdateFactoryProfilesController
    {
        private IUpdateFactoryProfilesView view;

        /// <summary>
        /// Constructor of the UpdateFactoryProfilesController class.
        /// </summary>
        /// <param name="view">Passed view from the caller</param>
        public UpdateFactoryProfilesController(IUpdateFactoryProfilesView view)
        {
            this.view = view;
            view.SaveData += SaveData;
        }

        /// <summary>
        /// Savedata writes all the values from the profile xml files of the view
        /// to the device storage memory and reports the result.
        /// </summary>
        /// <param name="sender">Reference to the event handler</param>
        /// <param name="e">Event type generic parameter </param>
        public void SaveData(object sender, EventArgs e)
        {
            bool rslt = false;
            foreach (KeyValuePair<string, string> item in view.ProfileFiles)
            {
                XmlDocument tempDoc = new XmlDocument();
                tempDoc.Load(item.Value);

                // Only files containing a ParameterSet_AT1000_R1 element are written. Any other
                // file leaves rslt unchanged, so a first file without the element leaves rslt
                // false and ends the loop.
                if (tempDoc.GetElementsByTagName("ParameterSet_AT1000_R1").Count > 0)
                {
                    DataTable dataTable = new DataTable();
                    dataTable.TableName = "ParameterSet_AT1000_R1";
                    dataTable.Columns.Add("Level 0");
                    dataTable.Columns.Add("Level 1");
                    dataTable.Columns.Add("Level 2");
                    dataTable.Columns.Add("Value");
                    dataTable.ReadXml(item.Value);
                    // Index of the first row whose Value is exactly "|END|"; rows before it are
                    // numeric and rows after it are text. Without the marker FindIndex gives -1,
                    // so no numeric values are collected and nothing is written for this file.
                    int numIndex = dataTable.AsEnumerable().Select(row => row.Field<string>("Value")).ToList().FindIndex(col => col == "|END|");
                    List<int> intValues = new List<int>();
                    List<string> stringValues = new List<string>();
                    for (int startIndex = 0; startIndex <= numIndex - 1; startIndex++)
                    {
                        // Each numeric row must parse as an int; a non-numeric value throws here,
                        // and this method has no catch.
                        intValues.Add(Convert.ToInt32(dataTable.Rows[startIndex]["Value"].ToString()));
                    }

                    for (int startIndex = numIndex + 1; startIndex <= dataTable.Rows.Count - 1; startIndex++)
                    {
                        if (Convert.ToString(dataTable.Rows[startIndex]["Value"]).Length < 20)
                        {
                            // Texts shorter than 20 characters are padded with spaces to exactly
                            // 20, so "Main" becomes "Main" followed by sixteen spaces; longer
                            // texts are kept whole.
                            stringValues.Add(Convert.ToString(dataTable.Rows[startIndex]["Value"]).PadRight(20, ' '));
                        }
                        else
                            stringValues.Add(Convert.ToString(dataTable.Rows[startIndex]["Value"]));
                    }

                    if (intValues.Count > 0)
                    {
                        // Keys are one-based slot numbers, so key "1" writes slot 0. The strings
                        // are written only if the numeric write succeeded.
                        rslt = ReadWriteConfiguration.WriteNumericParametersToDevice(intValues, Convert.ToInt32(item.Key) - 1);
                        if (rslt && stringValues.Count > 0)
                        {
                            rslt = ReadWriteConfiguration.WriteStringParametersToDevice(stringValues, Convert.ToInt32(item.Key) - 1);
                        }
                    }
                }
                if (!rslt)
                    break;
                // Reached only after a successful file, because a failure breaks out of the loop
                // first.
                ReadWriteConfiguration.progressBar.Close();
            }
            // With no profile files rslt stays false, so the failure text is shown.
            if (rslt)
                Validation.ShowSuccessMessage("Parameters written successfully");
            else
                Validation.ShowSuccessMessage("Parameters failed to write");
        }
    }
}
