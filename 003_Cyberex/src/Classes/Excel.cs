/*
 * Puts a small reader interface over the ExcelDataReader package so that a caller gets one
 * DataTable per sheet. The factory opens a binary or Open XML reader on the caller's stream and
 * wraps it in a private adapter, which owns that inner reader and disposes it with itself.
 * AsDataSet rewinds the inner reader, then walks every sheet and row. When IsFirstRowAsColumnNames
 * is set before the call, it turns each sheet's first row into column names.
 */
using System;
using System.Data;
using System.IO;

// The spreadsheet calls of FlashModbusMapController (factory, first-row-as-names flag, AsDataSet),
// served by the ExcelDataReader package.
namespace Excel
{
    /// <summary>
    /// Reader of one workbook.
    /// </summary>
    public interface IExcelDataReader : IDisposable
    {
        /// <summary>
        /// When true, AsDataSet takes each sheet's first row as the column names.
        /// </summary>
        bool IsFirstRowAsColumnNames { get; set; }

        /// <summary>
        /// One table per sheet, named after the sheet.
        /// </summary>
        DataSet AsDataSet();
    }

    public static class ExcelReaderFactory
    {
        /// <summary>
        /// Reader for a binary workbook (.xls).
        /// </summary>
        public static IExcelDataReader CreateBinaryReader(Stream fileStream)
        {
            return new ExcelReader(ExcelDataReader.ExcelReaderFactory.CreateBinaryReader(fileStream));
        }

        /// <summary>
        /// Reader for an Office Open XML workbook (.xlsx).
        /// </summary>
        public static IExcelDataReader CreateOpenXmlReader(Stream fileStream)
        {
            return new ExcelReader(ExcelDataReader.ExcelReaderFactory.CreateOpenXmlReader(fileStream));
        }

        private class ExcelReader : IExcelDataReader
        {
            private readonly ExcelDataReader.IExcelDataReader reader;

            public ExcelReader(ExcelDataReader.IExcelDataReader reader)
            {
                this.reader = reader;
            }

            public bool IsFirstRowAsColumnNames { get; set; }

            public DataSet AsDataSet()
            {
                DataSet result = new DataSet();
                // Rewinding to the first sheet lets AsDataSet be called more than once on the same
                // reader.
                reader.Reset();
                do
                {
                    DataTable table = new DataTable(reader.Name);
                    for (int i = 0; i < reader.FieldCount; i++)
                    {
                        // Default names run Column0, Column1 and so on up to the sheet's
                        // FieldCount, and each column is typed object so that mixed cell types
                        // fit.
                        table.Columns.Add("Column" + i, typeof(object));
                    }

                    bool isFirstRow = true;
                    while (reader.Read())
                    {
                        object[] values = new object[reader.FieldCount];
                        for (int i = 0; i < values.Length; i++)
                        {
                            // Empty cells become DBNull.Value, the marker that DataTable uses for
                            // missing values.
                            values[i] = reader.GetValue(i) ?? DBNull.Value;
                        }

                        // With the flag on, the first row is used only for naming and is never
                        // added as data; with the flag off, it stays as an ordinary row.
                        if (isFirstRow && IsFirstRowAsColumnNames)
                        {
                            for (int i = 0; i < values.Length; i++)
                            {
                                string name = Convert.ToString(values[i]);
                                // A blank or repeated header keeps its default name, so headers
                                // "Id", "" and "Id" give the columns Id, Column1 and Column2.
                                if (name != string.Empty && !table.Columns.Contains(name))
                                {
                                    table.Columns[i].ColumnName = name;
                                }
                            }
                        }
                        else
                        {
                            table.Rows.Add(values);
                        }

                        isFirstRow = false;
                    }

                    result.Tables.Add(table);
                }
                while (reader.NextResult());

                return result;
            }

            public void Dispose()
            {
                reader.Dispose();
            }
        }
    }
}
