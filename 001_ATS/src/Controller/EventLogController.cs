/*
 * Reads the event log into a DataTable through ReadWriteConfiguration, shows it in the view, and
 * can export the same table to a PDF with iTextSharp. The constructor loads the table at once, so
 * dtEventLog holds data from construction on. SaveEventLog writes whatever dtEventLog holds when
 * it is called, so calling LoadEventLog first makes the export match the latest log.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using iTextSharp.text;
using iTextSharp.text.pdf;
using ATS.Classes;
using ATS.Model;
using ATS.View;

namespace ATS.Controller {
    public class EventLogController {
        #region Data Members

        private IEventLogView view;
        /// <summary>
        /// Shared by loading and export. LoadEventLog assigns a new table rather than filling this
        /// one, so any reference taken earlier keeps the old rows.
        /// </summary>
        public DataTable dtEventLog = new DataTable();
        
        #endregion

        #region Contructor
        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="view"></param>
        public EventLogController(IEventLogView view) {
            this.view = view;
            // Loading here gives the view its data before any user action.
            LoadEventLog();
        }
        #endregion

        #region Methods

        /// <summary>
        /// Load event log datatable
        /// </summary>
        public void LoadEventLog() {
            dtEventLog = ReadWriteConfiguration.ReadEventLog();
            view.SetEventLog(dtEventLog);
        }

        /// <summary>
        /// Save Datatable to PDF 
        /// </summary>
        /// <param name="filePath"></param>
        public void SaveEventLog(string filePath) {
            Document doc = new Document();
            // FileMode.Create overwrites any existing file at filePath.
            PdfWriter.GetInstance(doc, new FileStream(filePath, FileMode.Create));
            doc.Open();
            Font headerFont = FontFactory.GetFont(FontFactory.HELVETICA, 10, Font.ITALIC);
            Font cellFont = FontFactory.GetFont(FontFactory.HELVETICA, 8);
            // One PDF column per DataTable column. Cells added in sequence wrap to a new table row
            // after every Columns.Count cells, which is how the title, header and data rows line
            // up.
            PdfPTable pdfTable = new PdfPTable(dtEventLog.Columns.Count);
            // widht of the table's columns
            float[] widths = new float[] { 4F, 4F, 4F, 4F,4F };
            pdfTable.SetWidths(widths);
            pdfTable.WidthPercentage = 100;
            // Title row stamped with the current local time.
            var cell = new PdfPCell(new Phrase("Priridor Controller Event Log   " +
            DateTime.Now));
            // the header spans all columns
            cell.Colspan = dtEventLog.Columns.Count;
            pdfTable.AddCell(cell);
            foreach (DataColumn c in dtEventLog.Columns) {
                PdfPCell header;
                header = new PdfPCell(new Phrase(c.ColumnName, headerFont));
                header.BackgroundColor = new iTextSharp.text.BaseColor(51, 102, 102);
                pdfTable.AddCell(header);
            }
            // Each data row adds exactly five cells, read by index 0 to 4, matching the five
            // widths set above.
            foreach (DataRow row in dtEventLog.Rows) {
                if (dtEventLog.Rows.Count > 0) {
                    pdfTable.AddCell(new Phrase(row[0].ToString(), cellFont));
                    pdfTable.AddCell(new Phrase(row[1].ToString(), cellFont));
                    pdfTable.AddCell(new Phrase(row[2].ToString(), cellFont));
                    pdfTable.AddCell(new Phrase(row[3].ToString(), cellFont));
                    pdfTable.AddCell(new Phrase(row[4].ToString(), cellFont));
                }
            }
            // The table is added only once it is fully built. Close finishes the document and
            // writes it to the file.
            doc.Add(pdfTable);
            doc.Close();
            // Runs only after Close, so an exception earlier in the method skips the message.
            Validation.ShowSuccessMessage("Event log saved successfully.");
        }
        #endregion
    }

}
