/*
 * Builds a four-column table from the PropertyModel values in the global LT500 device model. That
 * table is either shown in the view, saved as XML, or sent to the device over the shared serial
 * port. Building the table in numeric mode also refills the integer and string parameter lists
 * held in fields, and the device write depends on that. WriteConfigurationToDevice builds the
 * table first, then streams the integer list and after it the string list as addressed,
 * CRC-checked blocks. Each flash write opens with a program-flash command and sends blocks that
 * must each be acknowledged with two 0x0F bytes. It then finishes with a marker block that carries
 * a timestamp.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Drawing;
using System.Reflection;
using Cyberex.Classes;
using Cyberex.Model;
using Cyberex.View;
using System.IO.Ports;
using Cyberex.UI;
using System.Threading;

namespace Cyberex.Controller
{
    /// <summary>
    /// Keeps no device state of its own. The model comes from MainFormController.lt500Device and
    /// the port from MainForm.serialPort, both static members reached through their class names.
    /// </summary>
    class ConfigurationSummaryController
    {
        private IConfigurationSummaryView view;
        /// <summary>
        /// Integer parameters in the order they are sent to flash. The list is replaced on every
        /// CreateDataTable call and filled only when isNumeric is true, so it is empty after
        /// GetFinalConfiguration.
        /// </summary>
        private List<int> integerParameterArray;
        /// <summary>
        /// String parameters, each padded with spaces to at least 20 characters. The list is
        /// rebuilt together with the integer list and sent after it.
        /// </summary>
        private List<string> stringParameterArray;
        /// <summary>
        /// Created anew by each WriteNumericParametersToDevice call, and closed by
        /// WriteConfigurationToDevice only when the whole write succeeds.
        /// </summary>
        private ProgressBar progressBar;

        public ConfigurationSummaryController(IConfigurationSummaryView view)
        {
            this.view = view;

            Initialize();

            // Each handler reads the global model at the moment its event fires, so it works on
            // the model's current values rather than on a copy taken here.
            view.LoadConfigurationSummary += new EventHandler<EventArgs>(GetFinalConfiguration);
            view.SaveConfigurationToFile += new EventHandler<EventArgs>(SaveConfigurationToFile);
            view.WriteConfigurationToDevice += new EventHandler<EventArgs>(WriteConfigurationToDevice);
        }

        /// <summary>
        /// Initialize the data.
        /// </summary>
        private void Initialize()
        {

        }

        /// <summary>
        /// Method to Get Configuration to show on the form.
        /// </summary>
        /// <param name="sender">Sender</param>
        /// <param name="e">Event Arguments</param>
        public void GetFinalConfiguration(object sender, EventArgs e)
        {
            // isNumeric false puts display values into the table and leaves both parameter lists
            // empty. A null table means the build threw and was logged, and then the grid is not
            // updated.
            DataTable dt = CreateDataTable(MainFormController.lt500Device, false);
            if (dt != null)
                view.SetGridViewData(dt);
        }

        /// <summary>
        /// Method to save the configuration in a file.
        /// </summary>
        /// <param name="sender">Sender</param>
        /// <param name="e">Event Arguments</param>
        public void SaveConfigurationToFile(object sender, EventArgs e)
        {
            // isNumeric true gives the device layout: numeric rows with raw values, then a
            // delimiter row, then the string rows.
            DataTable dt = CreateDataTable(MainFormController.lt500Device, true);
            if (dt == null)
            {
                Validation.ShowErrorMessage("Parameters failed to save");
                return;
            }

            // WriteXml needs a table name, which CreateDataTable sets to "LT500"; if the table
            // build failed, nothing is written.
            dt.WriteXml(view.FileName);
            Validation.ShowSuccessMessage("Parameters saved successfully");
        }

        /// <summary>
        /// Method to write configuration to device.
        /// </summary>
        /// <param name="sender">Sender</param>
        /// <param name="e">Event Arguments</param>
        public void WriteConfigurationToDevice(object sender, EventArgs e)
        {
            // Stays false when there are no integer parameters, so an empty or failed table build
            // ends in the failure message without touching the port.
            bool response = false;
            // Get the configuration in Datatable format
            DataTable dt = CreateDataTable(MainFormController.lt500Device, true);

            // The table itself is not used here. The call is made for its side effect of refilling
            // both parameter lists from the current model.
            if (integerParameterArray.Count > 0)
            {
                response = WriteNumericParametersToDevice(this.integerParameterArray);

                // Strings are written only after the integer write has succeeded. An empty string
                // list leaves response true from the integer write.
                if (response && stringParameterArray.Count > 0)
                {
                    response = WriteStringParametersToDevice(this.stringParameterArray);
                }
            }

            if (response)
            {
                Validation.ShowSuccessMessage("Parameters written successfully");
                // progressBar is set at this point, because response can only be true after
                // WriteNumericParametersToDevice has created it.
                this.progressBar.Close();
            }
            else
                Validation.ShowSuccessMessage("Parameters failed to write");
        }

        /// <summary>
        /// The method to get the value of a property from an object.
        /// </summary>
        /// <param name="obj">Parent Object</param>
        /// <param name="propertyName">Property Name of the object.</param>
        /// <returns>Object</returns>
        public object GetPropertyValue(object obj, string propertyName)
        {

            try
            {
                // Select is lazy and its lambda reads the captured obj variable, so each segment
                // is looked up on the type of the object reached so far. For "A.B" the loop reads
                // obj.A first and then property B of that value.
                foreach (PropertyInfo prop in propertyName.Split('.').Select(s => obj.GetType().GetProperty(s)))
                {
                    obj = prop.GetValue(obj, null);
                }
            }
            catch (Exception ex)
            {
                // An unknown segment makes GetProperty return null, and GetValue then throws. The
                // value reached before that segment is returned, so "A.X" with no X gives obj.A
                // rather than null.
                ExceptionLogger.LogWrite(ex);
            }
            return obj;
        }

        /// <summary>
        /// A Method to create a  datatable a model object.
        /// </summary>
        /// <param name="obj">Model</param>
        /// <returns>Data table</returns>
        private DataTable CreateDataTable(object obj, bool isNumeric)
        {
            // Walks two levels of the model. Each top-level property value that is not a GSMModel
            // is searched for properties holding PropertyModel instances. Each of those becomes a
            // row of category, parent property name, display name and value.
            DataTable dt = new DataTable();

            try
            {
                // The table name is needed by DataTable.WriteXml. The string table below has no
                // name because its rows are merged into this one.
                dt.TableName = "LT500";
                dt.Columns.Add("Level 0");
                dt.Columns.Add("Level 1");
                dt.Columns.Add("Level 2");
                dt.Columns.Add("Value");

                // String parameters are collected separately so that, in numeric mode, they come
                // after the delimiter row wherever they sit in the model.
                DataTable dtStr = new DataTable();
                dtStr.Columns.Add("Level 0");
                dtStr.Columns.Add("Level 1");
                dtStr.Columns.Add("Level 2");
                dtStr.Columns.Add("Value");

                 // Both lists are replaced on every call, even when isNumeric is false, so lists
                 // from an earlier call never survive.
                 integerParameterArray = new List<int>();
                 stringParameterArray = new List<string>();

                foreach (PropertyInfo pInfo in obj.GetType().GetProperties())
                {
                    // A child property that returns null throws here; the catch below then returns
                    // null and empty lists.
                    if (pInfo.GetValue(obj, null).GetType() != typeof(GSMModel))
                    {
                        object ob = pInfo.GetValue(obj, null);

                        foreach (PropertyInfo propInfo in ob.GetType().GetProperties())
                        {

                            object o = propInfo.GetValue(ob, null);
                            // Null child values are skipped. Only values whose type is exactly
                            // PropertyModel are used; subclasses do not match this comparison.
                            if (o != null)
                            {
                                if (o.GetType() == typeof(PropertyModel))
                                {
                                    PropertyModel pm = (PropertyModel)o;

                                    if (isNumeric)
                                    {
                                        if (pm.IsString)
                                        {                                            
                                            // Rows and list entries are added in the same order,
                                            // and the write methods send the lists in that order.
                                            // So this traversal order decides where each value
                                            // lands in flash.
                                            dtStr.Rows.Add(pm.PropertyCategory, pInfo.Name, pm.PropertyDisplayName, pm.PropertyDisplayValue); 
                                            // Strings shorter than 20 characters are right-padded
                                            // with spaces, so "ABC" becomes "ABC" plus 17 spaces.
                                            // Longer strings are kept whole, so a 25-character
                                            // value takes 25 bytes in flash.
                                            stringParameterArray.Add(pm.PropertyDisplayValue.Length < 20 ? pm.PropertyDisplayValue.PadRight(20) : pm.PropertyDisplayValue);
                                        }
                                        else
                                        {
                                            dt.Rows.Add(pm.PropertyCategory, pInfo.Name, pm.PropertyDisplayName, pm.PropertyValue);
                                            // Stored as a full int. The device write later keeps
                                            // only its low two bytes.
                                            integerParameterArray.Add(pm.PropertyValue);
                                        }

                                    }
                                    else
                                        dt.Rows.Add(pm.PropertyCategory, pInfo.Name, pm.PropertyDisplayName,pm.PropertyDisplayValue);
                                }
                            }
                        }
                    }
                }

                // Add Delimiter at end of the data table
                if (isNumeric)
                {                 
                    // The delimiter row separates numeric rows from string rows in the saved file.
                    // It is not added to either list, so it is never sent to the device.
                    dt.Rows.Add("", "", "Delimiter", "|END|");
                    // Neither table has a primary key, so Merge appends the string rows after the
                    // delimiter row.
                    dt.Merge(dtStr);

                }

            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                // On any failure the caller gets null and both lists are emptied, so a half-built
                // list is never written to the device.
                dt = null;
                integerParameterArray = new List<int>();
                stringParameterArray = new List<string>();
            }

            return dt;
        }

        /// <summary>
        /// Method to open session with the device.
        /// </summary>
        /// <returns>True if the device acknowledged the session</returns>
        private bool OpenSession()
        {
            // Placing the device in a transparent mode for configuration
            byte[] sendBuff = new byte[3];
            byte[] resBuff = new byte[3];

            // The three-byte request is the ASCII characters '$', 'C' and ';'.
            sendBuff[0] = Convert.ToByte('$');
            sendBuff[1] = Convert.ToByte('C');
            sendBuff[2] = Convert.ToByte(';');
            try
            {
                // Stale input is discarded first so that the bytes read are the reply to this
                // request.
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(sendBuff, 0, 3);
                // SerialPort.Read can return fewer than three bytes. Any reply bytes it does not
                // fill stay zero.
                MainForm.serialPort.Read(resBuff, 0, 3);

                // Convert.ToByte of a null string is 0, so the check requires '$' followed by a
                // zero byte. The third byte is not checked.
                if (resBuff[0] == Convert.ToByte('$') & resBuff[1] ==  Convert.ToByte((string)null))
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                return false;
            }
        }

        /// <summary>
        /// Method to write numeric parameters to Lt500
        /// </summary>
        public bool WriteNumericParametersToDevice(List<int> numericParameter)
        {
            // Both addresses are parsed as hexadecimal strings, while the sector size is converted
            // without a base.
            int dataSetStartAddress = Convert.ToInt32(DeviceMapModel.IntegerParamsStartAddress, 16); // Data set start for parameter flashing
            int endAddress = Convert.ToInt32(DeviceMapModel.InvalidFlashAddress, 16); // Data set end signifier

            // Sector Size for parameter flashing
            int parSectorSize = Convert.ToInt32(DeviceMapModel.ParameterSectorSize);
            
            // Every acknowledgement from the device is two bytes of 0x0F.
            int ackFlash = 0x0F;

            byte[] sectorData = new byte[3];            
            int bytesDictated = 0;

            byte[] arrcrc = new byte[3];            
            int bytesProgramed = 0;

            ushort sectorCount = 0;
            // Block layout: bytes 0-3 hold the target address, bytes 4-59 hold up to 56 data
            // bytes, and the CRC follows the data (at 60-61 for a full block).
            byte[] buffer = new byte[64];

            // Only the first seven bytes of this command are sent: 0x00, the program-flash code,
            // and the four-byte start address, with byte 6 left zero.
            byte[] sendBuffer = new byte[9];
            byte[] byteArray = new byte[4];
            byte[] outputBuf = new byte[7];															
						
            ushort calCRC = 0;

            this.progressBar = new ProgressBar();
            this.progressBar.ProgressBarValue = 0;

            // Programming Flash, Parameter Set
            sendBuffer[0] = 0x00;
            sendBuffer[1] = (byte)Commands.ProgramFlash;
            // BitConverter uses the host byte order, which is little-endian on x86 and x64, so the
            // low address byte comes first.
            byteArray = (BitConverter.GetBytes(dataSetStartAddress));
            Array.Copy(byteArray, 0, sendBuffer, 2, 4);

            

            try
            {

                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(sendBuffer, 0, 7);

                // The 60 ms pause after each write gives the device time to answer before the
                // read. The same delay is used for every block.
                Thread.Sleep(60);

                // Only the first two reply bytes are compared with 0x0F.
                MainForm.serialPort.Read(outputBuf, 0, 7);

                // Write until all sectors have been programmed 
                // or transmission has error
                if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                {
                    // The progress bar is shown only after the device has accepted the
                    // program-flash command.
                    this.progressBar.Show();

                    // The expression reduces to the start address: 2 bytes per parameter times
                    // zero parameters written.
                    bytesProgramed = dataSetStartAddress + (1 * 2) * 0; // Each parameter is of 2 bytes in length
                    byteArray = BitConverter.GetBytes(bytesProgramed); //bytes_programed is four bytes in size
                    buffer[0] = byteArray[0]; // lo byte
                    buffer[1] = byteArray[1]; // 
                    buffer[2] = byteArray[2]; // 
                    buffer[3] = byteArray[3]; // hi byte

                    bytesDictated = 0;

                    for (int i = 0; i < numericParameter.Count; i++)
                    {
                        // ----- each parameter is 2 bytes in size but writing one byte a time. Thus it is writte to buff 
                        // ----- in little endian format until 56 bytes are written to buff.
                        sectorData = BitConverter.GetBytes(numericParameter[i]);
                        // Only the two low bytes of each int are stored, low byte first, so the
                        // upper bits are dropped. For example, 70000 (0x11170) is sent as 0x1170.
                        buffer[bytesDictated + 4] = sectorData[0];
                        buffer[bytesDictated + 5] = sectorData[1];

                        bytesDictated = bytesDictated + 2;
                        // 28 parameters of 2 bytes each fill the 56 data bytes of one block.
                        if (bytesDictated == 56) // writing to buff is done
                        {

                            // If the tries fail in this branch, the write is reported as failed.
                            for (int tryCount = 0; tryCount <= 4; ++tryCount)
                            {

                                // Each attempt recomputes the CRC over ((1 * 2) * 28) + 4 = 60
                                // bytes of address plus data and resends all 62 bytes. A failed
                                // attempt with tryCount 3 returns false, so at most four attempts
                                // are made.
                                MainForm.serialPort.DiscardInBuffer();
                                calCRC = Validation.GetCRC(buffer, ((1 * 2) * 28) + 4);
                                arrcrc = BitConverter.GetBytes(calCRC);


                                buffer[60] = arrcrc[0];
                                buffer[61] = arrcrc[1];
                                MainForm.serialPort.Write(buffer, 0, 62);
                                // write buff to device and verify that operation is successful

                                MainForm.serialPort.DiscardOutBuffer();
                                Thread.Sleep(60);
                                MainForm.serialPort.Read(outputBuf, 0, 2);
                                if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                                {
                                    // On acknowledgement the next block's address moves 56 bytes
                                    // further, the data area is refilled with 0xFF, and the fill
                                    // count restarts at zero.
                                    bytesProgramed = bytesProgramed + (1 * 2) * 28;

                                    byteArray = BitConverter.GetBytes(bytesProgramed);
                                    buffer[0] = byteArray[0];
                                    buffer[1] = byteArray[1];
                                    buffer[2] = byteArray[2];
                                    buffer[3] = byteArray[3];
                                    bytesDictated = 0;

                                    for (int z = 4; z < 64; ++z)
                                    {
                                        // Unused bytes of later blocks are therefore 0xFF. The
                                        // first block starts from a zeroed array because it has
                                        // not yet passed through this reset.
                                        buffer[z] = 0xFF;
                                    }
                                    sectorCount = (ushort)(sectorCount + 1);
                                    tryCount = 0;
                                    break;
                                }
                                if (tryCount == 3)
                                {
                                    return false;
                                }


                            }
                        }
                        else if (bytesProgramed + bytesDictated == dataSetStartAddress + parSectorSize)
                        {
                            // Reached when the bytes already sent plus those in the buffer hit the
                            // end of the current sector before the block is full. With a sector
                            // size of 1000 this matches at 952 + 48. The partial block still goes
                            // out as a 62-byte frame with its CRC over 60 bytes.
                            for (int tryCount = 0; tryCount <= 4; ++tryCount)
                            {

                                MainForm.serialPort.DiscardInBuffer();
                                calCRC = Validation.GetCRC(buffer, ((1 * 2) * 28) + 4);
                                arrcrc = BitConverter.GetBytes(calCRC);


                                buffer[60] = arrcrc[0];
                                buffer[61] = arrcrc[1];
                                MainForm.serialPort.Write(buffer, 0, 62);

                                MainForm.serialPort.DiscardOutBuffer();
                                Thread.Sleep(60);
                                MainForm.serialPort.Read(outputBuf, 0, 2);
                                if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                                {
                                    // The start address moves to the next sector, so the boundary
                                    // check keeps measuring from the sector now being filled.
                                    dataSetStartAddress = dataSetStartAddress + parSectorSize;

                                    bytesProgramed = dataSetStartAddress;
                                    byteArray = BitConverter.GetBytes(bytesProgramed);
                                    buffer[0] = byteArray[0];
                                    buffer[1] = byteArray[1];
                                    buffer[2] = byteArray[2];
                                    buffer[3] = byteArray[3];
                                    bytesDictated = 0;

                                    for (int z = 4; z < 64; ++z)
                                    {
                                        buffer[z] = 0xFF;
                                    }
                                    sectorCount = (ushort)(sectorCount + 1);
                                    tryCount = 0;
                                    break;
                                }
                                if (tryCount == 3)
                                {
                                    return false;
                                }
                            }
                        }
                        // Progress is i / Count * 100 after parameter i, so it peaks below 100
                        // until the final block is acknowledged. With 50 parameters it reaches 98
                        // at i = 49.
                        this.progressBar.ProgressBarValue = Convert.ToInt32((Convert.ToSingle(i) / Convert.ToSingle(numericParameter.Count())) * 100);
                    }

                    // final sector was not complete
                    for (int tryCount = 0; tryCount <= 4; ++tryCount)
                    {

                        MainForm.serialPort.DiscardInBuffer();
                        // The last block is sent even when it holds no data; then it is just 4
                        // address bytes and a 2-byte CRC. Its CRC covers bytesDictated + 4 bytes
                        // and sits right after the data. For example, 10 parameters give 20 data
                        // bytes, the CRC at 24-25, and a 26-byte frame.
                        calCRC = Validation.GetCRC(buffer, bytesDictated + 4);
                        arrcrc = BitConverter.GetBytes(calCRC);


                        buffer[bytesDictated + 4] = arrcrc[0];
                        buffer[bytesDictated + 5] = arrcrc[1];                        
                        MainForm.serialPort.Write(buffer, 0, bytesDictated + 6);
                        // send the device the final chunk of data and check the acknowledgement

                        MainForm.serialPort.DiscardOutBuffer();
                        Thread.Sleep(60);
                        MainForm.serialPort.Read(outputBuf, 0, 2);
                        if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                        {
                            this.progressBar.ProgressBarValue = 100;
                            sectorCount = (ushort)(sectorCount + 1);
                            tryCount = 0;
                            break;
                        }
                        if (tryCount == 3)
                        {
                            return false;
                        }
                    }

                    //*** now that parameter data set is flashed, need to mark parameter flash as complete so DSP will
                    //    base parameter loading on parameter data set flash instead of HTC style parameter flash

                    byteArray = BitConverter.GetBytes(endAddress);
                    // The closing block is addressed to the end-marker address parsed at the
                    // start.
                    buffer[0] = byteArray[0];
                    buffer[1] = byteArray[1];
                    buffer[2] = byteArray[2];
                    buffer[3] = byteArray[3];



                    // calCRC still holds the CRC of the final data block, which is copied into
                    // bytes 4-5.
                    arrcrc = BitConverter.GetBytes(calCRC);
                    buffer[4] = arrcrc[0];
                    buffer[5] = arrcrc[1];

                    DateTime time = DateTime.Now;
                    // Each time field keeps only its low byte: second, minute, hour, day of week
                    // (DayOfWeek, Sunday = 0), day of month and month. The year takes two bytes,
                    // low byte first.
                    buffer[6] = BitConverter.GetBytes(time.Second).First();
                    buffer[7] = BitConverter.GetBytes(time.Minute).First();
                    buffer[8] = BitConverter.GetBytes(time.Hour).First();
                    buffer[9] = BitConverter.GetBytes((Int32)time.DayOfWeek).First();
                    buffer[10] = BitConverter.GetBytes(time.Day).First();
                    buffer[11] = BitConverter.GetBytes(time.Month).First();
                    arrcrc = BitConverter.GetBytes(time.Year);
                    buffer[12] = arrcrc[0];
                    buffer[13] = arrcrc[1];

                    for (int tryCount = 0; tryCount <= 4; ++tryCount)
                    {

                        MainForm.serialPort.DiscardInBuffer();
                        // Bytes 14 to 59 are not cleared, so this 60-byte CRC also covers whatever
                        // the last data block left in them.
                        calCRC = Validation.GetCRC(buffer, 60);
                        arrcrc = BitConverter.GetBytes(calCRC);


                        buffer[60] = arrcrc[0];
                        buffer[61] = arrcrc[1];


                        MainForm.serialPort.Write(buffer, 0, 62);
                        Thread.Sleep(60);

                        MainForm.serialPort.DiscardOutBuffer();
                        MainForm.serialPort.Read(outputBuf, 0, 2);
                        if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                        {
                            tryCount = 0;                            
                            // An acknowledged closing block ends the numeric write with true.
                            return true;
                        }
                        if (tryCount == 3)
                        {
                            return false;
                        }
                    }

                }
                else
                {
                    return false;
                }
            }

            catch (Exception ex)
            {
                // Any exception, including one from the serial calls, is logged and reported as a
                // failed write.
                ExceptionLogger.LogWrite(ex);
                return false;
            }
            return true;
        }

        /// <summary>
        /// Sends the string parameters one byte per character through the same flash protocol as
        /// the numeric write, starting at the auxiliary string address. Strings are packed back to
        /// back, so one string can span two blocks. The progress bar is not touched here.
        /// </summary>
        public bool WriteStringParametersToDevice(List<string> stringParameters)
        {

            int dataSetStartAddress = Convert.ToInt32(DeviceMapModel.AuxStringParamsStartAddress, 16); // Data set start for parameter flashing
            int endAddress = Convert.ToInt32(DeviceMapModel.InvalidFlashAddress, 16); // Data set end signifier

            // Sector Size for parameter flashing
            int parSectorSize = Convert.ToInt32(DeviceMapModel.ParameterSectorSize);

            int ackFlash = 0x0F;
            int bytesProgramed;
            ushort sectorCount = 0;
            int bytesDictated = 0;
            byte[] arrcrc = new byte[2];
            byte[] sendBuffer = new byte[9];
            byte[] byteArray = new byte[4];
            byte[] outputBuf = new byte[7];
            byte[] buffer = new byte[64];
            int totalParams = Convert.ToInt32(DeviceMapModel.AuxStringsPerProfile);
            int strLength = Convert.ToInt32(DeviceMapModel.AuxStringParamLengthPerString);
            ushort calCRC = 0;

            // Programming Flash, Parameter Set
            sendBuffer[0] = 0x00;
            sendBuffer[1] = (byte)Commands.ProgramFlash;
            byteArray = (BitConverter.GetBytes(dataSetStartAddress)); // Start Address of string-parameter set
            Array.Copy(byteArray, 0, sendBuffer, 2, 4);
   
            try
            {

                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(sendBuffer, 0, 7);
                Thread.Sleep(60);
                MainForm.serialPort.Read(outputBuf, 0, 7);

                // Write until all sectors have been programmed 
                // or transmission has error
                if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                {


                    bytesProgramed = dataSetStartAddress;
                    byteArray = BitConverter.GetBytes(bytesProgramed); //A little-endian conversion, lo to high order
                    buffer[0] = byteArray[0]; // lo byte
                    buffer[1] = byteArray[1]; // 
                    buffer[2] = byteArray[2]; // 
                    buffer[3] = byteArray[3]; // hi byte

                    bytesDictated = 0;

                    // Strings arrive padded to at least 20 characters. Three 20-character strings
                    // give 60 bytes: 56 fill the first block and 4 go into the final one.
                    foreach (string str in stringParameters)
                    {
                        for (int i = 0; i < str.Length; i++)
                        {

                            char ch = str[i];

                            // Convert.ToByte throws OverflowException for characters above 255.
                            // The catch below then reports the whole write as failed.
                            buffer[bytesDictated + 4] = System.Convert.ToByte(ch);


                            bytesDictated = bytesDictated + 1;                            
                            // Each character takes one byte, so a full block holds 56 characters,
                            // which matches the address step of (1 * 2) * 28 = 56.
                            if (bytesDictated == 56) // writing to buff is done
                            {

                                for (int tryCount = 0; tryCount <= 4; ++tryCount)
                                {

                                    MainForm.serialPort.DiscardInBuffer();
                                    // Same rule as the numeric blocks: the CRC covers 60 bytes,
                                    // and a failure with tryCount 3 returns false after four
                                    // attempts.
                                    calCRC = Validation.GetCRC(buffer, ((1 * 2) * 28) + 4);
                                    arrcrc = BitConverter.GetBytes(calCRC);
                                    buffer[60] = arrcrc[0];
                                    buffer[61] = arrcrc[1];    

                                    MainForm.serialPort.Write(buffer, 0, 62); // write buffer to device
                                    MainForm.serialPort.DiscardOutBuffer();
                                    Thread.Sleep(60);
                                    MainForm.serialPort.Read(outputBuf, 0, 2);
                                    if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                                    {
                                        bytesProgramed = bytesProgramed + (1 * 2) * 28;

                                        byteArray = BitConverter.GetBytes(bytesProgramed);
                                        buffer[0] = byteArray[0];
                                        buffer[1] = byteArray[1];
                                        buffer[2] = byteArray[2];
                                        buffer[3] = byteArray[3];


                                        bytesDictated = 0;

                                        for (int z = 4; z < 64; ++z)
                                        {
                                            buffer[z] = 0xFF;
                                        }

                                        sectorCount = (ushort)(sectorCount + 1);
                                        tryCount = 0;
                                        break;
                                    }
                                    if (tryCount == 3)
                                    {
                                        return false;
                                    }
                                }

                            }
                            else if (bytesProgramed + bytesDictated == dataSetStartAddress + parSectorSize)
                            {
                                // The sector boundary check runs after every single byte, so here
                                // it can also match on an odd byte count.
                                for (int tryCount = 0; tryCount <= 4; ++tryCount)
                                {
                                    MainForm.serialPort.DiscardInBuffer();
                                    calCRC = Validation.GetCRC(buffer, ((1 * 2) * 28) + 4);
                                    arrcrc = BitConverter.GetBytes(calCRC);
                                    buffer[60] = arrcrc[0];
                                    buffer[61] = arrcrc[1];  

                                    MainForm.serialPort.Write(buffer, 0, 62);

                                    MainForm.serialPort.DiscardOutBuffer();
                                    Thread.Sleep(60);
                                    MainForm.serialPort.Read(outputBuf, 0, 2);
                                    if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                                    {
                                        dataSetStartAddress = dataSetStartAddress + parSectorSize;
                                        bytesProgramed = dataSetStartAddress;
                                        byteArray = BitConverter.GetBytes(bytesProgramed);
                                        buffer[0] = byteArray[0];
                                        buffer[1] = byteArray[1];
                                        buffer[2] = byteArray[2];
                                        buffer[3] = byteArray[3];

                                        bytesDictated = 0;

                                        for (int z = 4; z < 64; ++z)
                                        {
                                            buffer[z] = 0xFF;
                                        }

                                        sectorCount = (ushort)(sectorCount + 1);
                                        tryCount = 0;
                                        break;
                                    }
                                    if (tryCount == 3)
                                    {
                                        return false;
                                    }
                                }
                            }
                        }
                    }

                    // final sector was not complete
                    for (int tryCount = 0; tryCount <= 4; ++tryCount)
                    {                                                       
                        MainForm.serialPort.DiscardInBuffer();
                        // The last block is sent even when it is empty. For example, 4 leftover
                        // characters give a CRC over 8 bytes and a 10-byte frame.
                        calCRC = Validation.GetCRC(buffer, bytesDictated + 4);                     
                        arrcrc = BitConverter.GetBytes(calCRC);                     
                        buffer[bytesDictated + 4] = arrcrc[0];
                        buffer[bytesDictated + 5] = arrcrc[1];
                        MainForm.serialPort.Write(buffer, 0, bytesDictated + 6);
                        // send the device the final chunk of data and check the acknowledgement

                        MainForm.serialPort.DiscardOutBuffer();
                        Thread.Sleep(60);
                        MainForm.serialPort.Read(outputBuf, 0, 2);
                        if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                        {
                            sectorCount = (ushort)(sectorCount + 1);
                            tryCount = 0;
                            break;
                        }
                        if (tryCount == 3)
                        {
                            return false;
                        }
                    }

                    //*** now that parameter data set is flashed, need to mark parameter flash as complete so DSP will
                    //    base parameter loading on parameter data set flash instead of HTC style parameter flash

                    byteArray = BitConverter.GetBytes(endAddress);
                    // The end-marker block is built as in the numeric write, with the last data
                    // block's CRC and the current time.
                    buffer[0] = byteArray[0];
                    buffer[1] = byteArray[1];
                    buffer[2] = byteArray[2];
                    buffer[3] = byteArray[3];


                    arrcrc = BitConverter.GetBytes(calCRC);
                    buffer[4] = arrcrc[0];
                    buffer[5] = arrcrc[1];

                    DateTime time = DateTime.Now;
                    buffer[6] = BitConverter.GetBytes(time.Second).First();
                    buffer[7] = BitConverter.GetBytes(time.Minute).First();
                    buffer[8] = BitConverter.GetBytes(time.Hour).First();
                    buffer[9] = BitConverter.GetBytes((Int32)time.DayOfWeek).First();
                    buffer[10] = BitConverter.GetBytes(time.Day).First();
                    buffer[11] = BitConverter.GetBytes(time.Month).First();
                    arrcrc = BitConverter.GetBytes(time.Year);
                    buffer[12] = arrcrc[0];
                    buffer[13] = arrcrc[1];

                    for (int tryCount = 0; tryCount <= 4; ++tryCount)
                    {

                        MainForm.serialPort.DiscardInBuffer();
                        calCRC = Validation.GetCRC(buffer, 60);
                        arrcrc = BitConverter.GetBytes(calCRC);
                        buffer[60] = arrcrc[0];
                        buffer[61] = arrcrc[1];
                        
                        MainForm.serialPort.Write(buffer, 0, 62);
                        Thread.Sleep(60);

                        MainForm.serialPort.DiscardOutBuffer();
                        MainForm.serialPort.Read(outputBuf, 0, 2);
                        if (outputBuf[0] == ackFlash & outputBuf[1] == ackFlash)
                        {
                            tryCount = 0;
                            // An acknowledged closing block is the only way this method returns
                            // true.
                            return true;
                        }
                        if (tryCount == 3)
                        {
                            return false;
                        }
                    }

                }
                else
                {
                    return false;
                }





            }
            catch (Exception ex)
            {
                // Exceptions, including character conversion failures, are logged and turned into
                // false.
                ExceptionLogger.LogWrite(ex);
                return false;
            }
            return false;
        }
    }
}
