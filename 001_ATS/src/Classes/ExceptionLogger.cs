/*
 * Appends one fixed-width line per exception to log.txt, in a folder named by the logFileAT1000
 * app setting under the application's base directory. When the file is new, a column header is
 * written first.
 */
using System;
using System.Configuration;
using System.Diagnostics;
using System.IO;

namespace ATS.Classes
{
    public class ExceptionLogger
    {
        public static void LogWrite(Exception exception)
        {
            // The setting is joined to the base directory, and later to "log.txt", without
            // separators. It needs a trailing path separator for the file to land inside the
            // created folder.
            string pathName = AppDomain.CurrentDomain.BaseDirectory + ConfigurationManager.AppSettings["logFileAT1000"];
            if (!Directory.Exists(pathName))
            {
                Directory.CreateDirectory(pathName);
            }
            try
            {
                string path = pathName + "log.txt";
                bool isfileExists = File.Exists(path);
                char seperator = ' ';
                using (StreamWriter outputFile = File.AppendText(path))
                {
                    StackTrace stackTrace = new StackTrace(exception, true);
                    // Frame 0 of the exception's own trace is the method where it was thrown. The
                    // line number is 0 when no debug symbols are available.
                    string Class_Name = stackTrace.GetFrame(0).GetMethod().ReflectedType.FullName;
                    string Function_Name = stackTrace.GetFrame(0).GetMethod().Name;
                    string LineNoInFile = stackTrace.GetFrame(0).GetFileLineNumber().ToString();

                    if (!isfileExists)
                    {
                        string header1 = "DateTime";
                        string header2 = "Form";
                        string header3 = "Method";
                        string header4 = "LineNo";
                        string header5 = "Error";

                        outputFile.Write(header1.PadRight(25, seperator));
                        outputFile.Write(header2.PadRight(60, seperator));
                        outputFile.Write(header3.PadRight(50, seperator));
                        outputFile.Write(header4.PadRight(10, seperator));
                        outputFile.WriteLine(header5);
                    }

                    // Column widths 25, 60, 50 and 10 match the header, so entries line up unless
                    // a value is longer than its column.
                    outputFile.Write(DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt").PadRight(25, seperator));
                    outputFile.Write(Class_Name.PadRight(60, seperator));
                    outputFile.Write(Function_Name.PadRight(50, seperator));
                    outputFile.Write(LineNoInFile.PadRight(10, seperator));
                    outputFile.WriteLine(exception.Message);
                }
            }
            catch (Exception)
            {

            }

        }
    }
}
