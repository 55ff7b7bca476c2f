/*
 * Flashes a Modbus map, read from a spreadsheet named by the MODBUSMapFlash app setting, to the
 * device over MainForm's serial port. The view's FlashModbusMapToDevice event starts
 * ReadModbusMapParametersFromExcelFile, which hands the first sheet to GetDataPackets.
 * GetDataPackets packs header values and per-row parameters into totalDataPacket through
 * GetOneByte and GetTwoByte, which share totalPacketByteCounter as their write position.
 * WriteModbusMapParametersToDevice then sends a program command and streams the image in
 * address-plus-data-plus-CRC packets with retries. It closes with a packet to the invalid address
 * that carries the last CRC and the current time. Errors are logged through ExceptionLogger, and
 * outcomes are shown through Validation.
 */
using Excel;
using Cyberex.Classes;
using Cyberex.UI;
using Cyberex.View;
using System;
using System.Configuration;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;

namespace Cyberex.Controller
{
    public class FlashModbusMapController
    {
        IFlashModbusMapView view;
        /// <summary>
        /// Parsed as hexadecimal text. WriteModbusMapParametersToDevice adds 1024 to this field at
        /// each page boundary, and the raised value stays for later flashes by the same instance.
        /// </summary>
        int flashStartAddress = Convert.ToInt32(DeviceMapModel.ModbusMapParamsStartAddress, 16);
        /// <summary>
        /// Counts the image bytes packed so far and gives the next write position, offset by 4 into
        /// totalDataPacket. GetDataPackets resets it before packing, and the writer sends exactly
        /// this many bytes.
        /// </summary>
        int totalPacketByteCounter = 0;
        byte[] numberBytes = new byte[3];
        /// <summary>
        /// Payload bytes start at index 4, so the image holds at most 996 bytes. A larger map
        /// throws IndexOutOfRange, and GetOneByte or GetTwoByte logs it and rethrows it.
        /// </summary>
        byte[] totalDataPacket = new byte[1000];
        /// <summary>
        /// Counts the payload bytes acknowledged so far and is used only for the progress
        /// percentage. It is reset at the start of each write.
        /// </summary>
        int totalBytesCounter = 0;
        /// <summary>
        /// A new one is created by each write and is shown once the first full packet is
        /// acknowledged.
        /// </summary>
        ProgressBar progressBar;

        public FlashModbusMapController(IFlashModbusMapView view)
        {
            this.view = view;
            // The GCU type list is filled first, and the flash handler is then subscribed to the
            // view's event.
            LoadMasterData();
            this.view.FlashModbusMapToDevice += ReadModbusMapParametersFromExcelFile;
        }

        public void LoadMasterData()
        {
            view.SetGCUType = MasterData.GCUType.ToList();
        }

        public void ReadModbusMapParametersFromExcelFile(object sender, EventArgs e)
        {
            // The setting is appended to the application's base directory, so it is read as a path
            // relative to the executable's folder.
            string path = AppDomain.CurrentDomain.BaseDirectory + ConfigurationManager.AppSettings["MODBUSMapFlash"];
            if (!(path == null || path == String.Empty))
            {
                try
                {
                    // The file is opened read-only and is closed when the using block ends,
                    // whether or not parsing succeeds.
                    using (FileStream stream = File.Open(path, FileMode.Open, FileAccess.Read))
                    if (stream != null)
                    {
                        IExcelDataReader excelReader;
                        // Only a .xls extension, in any letter case, picks the binary reader. Any
                        // other extension is read as an OpenXML workbook.
                        if (Path.GetExtension(path).ToUpper() == ".XLS")
                        {
                            excelReader = ExcelReaderFactory.CreateBinaryReader(stream);
                        }
                        else
                        {
                            excelReader = ExcelReaderFactory.CreateOpenXmlReader(stream);
                        }
                        // With the first sheet row taken as column names, Rows[0] of the table is
                        // the sheet's second row, which GetDataPackets reads as its first header
                        // line.
                        excelReader.IsFirstRowAsColumnNames = true;
                        System.Data.DataSet result = excelReader.AsDataSet();
                        excelReader.Dispose();
                        // Only the first sheet is used. An empty sheet gives an error message
                        // instead of a flash.
                        if (result.Tables[0].Rows.Count > 0)
                        {
                            GetDataPackets(result.Tables[0]);
                        }
                        else
                        {
                            Validation.ShowErrorMessage("Failed to read Modbus Map file.");
                        }
                    }
                    else
                    {
                        Validation.ShowErrorMessage("Modbus Map file not found.");
                    }
                }
                catch (Exception ex)
                {
                    // Any failure while opening or parsing, such as a missing file, is logged and
                    // no message is shown.
                    ExceptionLogger.LogWrite(ex);
                }
            }
            else
            {
                Validation.ShowErrorMessage("Modbus map file path not found.");
            }
        }

        /// <summary>
        /// Builds the flash image from the table and then writes it. Rows 0 to 2 hold
        /// space-separated text whose fourth or fifth word carries header values, and row 3 is
        /// skipped. Each row from 4 on gives three numbers in columns 1 to 3. Any parse error or
        /// overflow of the image is logged and ends the method before anything is sent.
        /// </summary>
        public void GetDataPackets(System.Data.DataTable dtModbusParameters)
        {
            string firstByte;
            int otherOneByte, twoByte;
            int[] OneByteArray = new int[3];
            // Resetting the counter and both buffers lets the same controller build a fresh image
            // on each flash.
            totalPacketByteCounter = 0;
            numberBytes = new byte[3];
            totalDataPacket = new byte[1000];
            try
            {
                // The header comes from the fourth word of row 0, the fourth of row 1 and the
                // fifth of row 2. A line with fewer words throws IndexOutOfRange, which the catch
                // logs.
                firstByte = dtModbusParameters.Rows[0][0].ToString().Split(' ')[3];
                otherOneByte = Convert.ToInt32(dtModbusParameters.Rows[1][0].ToString().Split(' ')[3]);
                twoByte = Convert.ToInt32(dtModbusParameters.Rows[2][0].ToString().Split(' ')[4]);

                // The token is read as two characters followed by two 2-digit decimal numbers. For
                // a token "AB0307", the image starts with 65 and 66 (the character codes), then 3
                // and 7.
                string cmbInput = firstByte.Substring(0, 2);

                OneByteArray[0] = Convert.ToInt32(firstByte.Substring(2, 2));
                OneByteArray[1] = Convert.ToInt32(firstByte.Substring(4, 2));
                OneByteArray[2] = otherOneByte;

                // Each character is stored as its UTF-16 code converted to a byte, so a character
                // above 255 throws OverflowException.
                foreach (char c in cmbInput)
                {
                    totalDataPacket[totalPacketByteCounter + 4] = Convert.ToByte(c);
                    totalPacketByteCounter++;
                }

                // The two numbers from row 0 and the one from row 1 take one byte each, and row
                // 2's value then takes two, so the header is 7 bytes.
                foreach (var item in OneByteArray)
                {
                    GetOneByte(item);
                }
                GetTwoByte(twoByte);

                #region One & Two Byte

                // Each parameter row adds 4 bytes (one, two, one). With the 7 header bytes and the
                // 996-byte limit, at most 247 rows fit. The first row with an empty first column
                // ends the list, and any rows after it are ignored.
                for (int i = 4; i < dtModbusParameters.Rows.Count; i++)
                {
                    if (dtModbusParameters.Rows[i][0].ToString() != "" && dtModbusParameters.Rows[i][0].ToString() != null)
                    {
                        // Columns 1 to 3 must convert to Int32. An empty cell arrives as DBNull,
                        // and it or a non-numeric cell throws and aborts the whole flash.
                        int OneByteParameter1 = Convert.ToInt32(dtModbusParameters.Rows[i][1]);
                        int TwoByteParameter2 = Convert.ToInt32(dtModbusParameters.Rows[i][2]);
                        int OneByteParameter3 = Convert.ToInt32(dtModbusParameters.Rows[i][3]);

                        GetOneByte(OneByteParameter1);
                        GetTwoByte(TwoByteParameter2);
                        GetOneByte(OneByteParameter3);
                    }
                    else
                    {
                        break;
                    }
                }
                #endregion

                // The device is written only after the whole image has been packed without error.
                if (WriteModbusMapParametersToDevice())
                {
                    Validation.ShowSuccessMessage("Modbus map flashed successfully.");
                    progressBar.Close();
                }
                else
                {
                    Validation.ShowErrorMessage("Modbus map could not be flashed.");
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
            }
        }

        /// <summary>
        /// Keeps only BitConverter's first byte of num, which on little-endian hardware is the
        /// lowest. Values therefore wrap modulo 256, so 300 is stored as 44.
        /// </summary>
        public void GetOneByte(int num)
        {
            try
            {
                numberBytes = BitConverter.GetBytes(num);
                totalDataPacket[totalPacketByteCounter + 4] = numberBytes[0];
                totalPacketByteCounter++;
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                throw;
            }
        }

        /// <summary>
        /// Stores BitConverter's first two bytes of num, low byte first on little-endian hardware.
        /// So 0x1234 becomes 0x34 then 0x12, and anything above 65535 loses its upper bits.
        /// </summary>
        public void GetTwoByte(int num)
        {
            try
            {
                numberBytes = BitConverter.GetBytes(num);
                totalDataPacket[totalPacketByteCounter + 4] = numberBytes[0];
                totalDataPacket[totalPacketByteCounter + 5] = numberBytes[1];
                totalPacketByteCounter += 2;
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                throw;
            }
        }

        /// <summary>
        /// Sends the image in totalDataPacket and returns true when the final invalid-address
        /// packet is acknowledged; an unacknowledged step or any exception gives false. Each data
        /// packet is 4 address bytes, up to 56 data bytes and a 2-byte CRC from Validation.GetCRC.
        /// After each send the method reads a 2-byte reply.
        /// </summary>
        public bool WriteModbusMapParametersToDevice()
        {
            byte[] bytesCRC = new byte[3];
            int currentAddress = 0;
            UInt16 iCountCalcCRC = 0x0000;
            byte[] sendCMDArray = new byte[9];
            byte[] readBytes = new byte[4];
            byte[] recieveCMDArrayBytes = new byte[7];
            UInt16 crc_AA55 = 0x0000;
            int dataPacketCounter = 0;
            byte[] dataPacket = new byte[64];
            int ackFlash;
            // Both reply bytes must equal 15 for any step to count as acknowledged.
            ackFlash = 15;
            int InvalidAddress = Convert.ToInt32(DeviceMapModel.InvalidFlashAddress, 16);
            totalBytesCounter = 0;
            progressBar = new ProgressBar();
            progressBar.ProgressBarValue = 0;

            // In the command frame, byte 0 is zero, byte 1 is the ProgramFlash command and bytes 2
            // to 5 are the start address. Only the first 7 bytes are sent.
            sendCMDArray[0] = 0x00;
            sendCMDArray[1] = (byte)Commands.ProgramFlash;
            readBytes = BitConverter.GetBytes(flashStartAddress);
            Array.Copy(readBytes, 0, sendCMDArray, 2, 4);
            try
            {
                // Stale input is discarded first, so the 7-byte read after the 50 ms pause sees
                // only the reply to this command.
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(sendCMDArray, 0, 7);
                Thread.Sleep(50);
                MainForm.serialPort.Read(recieveCMDArrayBytes, 0, 7);
                if ((recieveCMDArrayBytes[0] == ackFlash) & (recieveCMDArrayBytes[1] == ackFlash))
                {
                    // The first packet's 4-byte prefix is the start address.
                    currentAddress = flashStartAddress + 0 * 2;
                    readBytes = BitConverter.GetBytes(currentAddress);
                    dataPacket[0] = readBytes[0];
                    dataPacket[1] = readBytes[1];
                    dataPacket[2] = readBytes[2];
                    dataPacket[3] = readBytes[3];
                    #region CalcCrcData

                    dataPacketCounter = 0;
                    // currentPacketPosition is where the next data byte goes in dataPacket. Data
                    // fills bytes 4 to 59, leaving 60 and 61 for the CRC.
                    int currentPacketPosition = 4;
                    for (int iSendCMD = 4; iSendCMD < totalPacketByteCounter + 4; iSendCMD++)
                    {
                        dataPacket[currentPacketPosition] = totalDataPacket[iSendCMD];
                        dataPacketCounter++;
                        currentPacketPosition++;
                        // A full 56-byte packet is sent with a CRC over its first 60 bytes. If all
                        // five attempts go unacknowledged, the write fails.
                        if (dataPacketCounter == 56)
                        {
                            for (int l = 0; l <= 4; l++)
                            {
                                MainForm.serialPort.DiscardInBuffer();
                                crc_AA55 = Validation.GetCRC(dataPacket, 60);
                                bytesCRC = BitConverter.GetBytes(crc_AA55);
                                dataPacket[60] = bytesCRC[0];
                                dataPacket[61] = bytesCRC[1];
                                MainForm.serialPort.Write(dataPacket, 0, 62);
                                MainForm.serialPort.DiscardOutBuffer();
                                Thread.Sleep(50);
                                MainForm.serialPort.Read(recieveCMDArrayBytes, 0, 2);
                                if ((recieveCMDArrayBytes[0] == ackFlash) & (recieveCMDArrayBytes[1] == ackFlash))
                                {
                                    totalBytesCounter = totalBytesCounter + dataPacketCounter;
                                    this.progressBar.Show();
                                    // Progress is acknowledged bytes over the image size. For
                                    // example, 112 of 300 bytes gives 37.33, which is shown as 37.
                                    this.progressBar.ProgressBarValue = Convert.ToInt32(((float)totalBytesCounter / (float)totalPacketByteCounter) * 100);
                                    // Each full packet advances the target address by its 56 data
                                    // bytes. The buffer is then refilled with 0xFF, so the unused
                                    // bytes of a later short packet enter the CRC as 0xFF.
                                    currentAddress = currentAddress + 56;
                                    readBytes = BitConverter.GetBytes(currentAddress);
                                    dataPacket[0] = readBytes[0];
                                    dataPacket[1] = readBytes[1];
                                    dataPacket[2] = readBytes[2];
                                    dataPacket[3] = readBytes[3];
                                    dataPacketCounter = 0;
                                    for (int j = 4; j < 64; j++)
                                    {
                                        dataPacket[j] = 0xFF;
                                    }
                                    iCountCalcCRC++;
                                    l = 0;
                                    currentPacketPosition = 4;
                                    break;
                                }
                            } //For No.2
                            if (dataPacketCounter == 56)
                            {
                                return false;
                            }
                        }
                        else if ((currentAddress + dataPacketCounter) == (flashStartAddress + 1024))
                        {
                            // Reached when the bytes gathered end exactly 1024 bytes past
                            // flashStartAddress. After 18 full packets (1008 bytes), the next 16
                            // finish the page and are sent at once with a CRC over 60 bytes, the
                            // rest still 0xFF. On acknowledgement the page base moves up by 1024
                            // and the next packet starts there; a fourth unacknowledged attempt
                            // returns false.
                            for (int l = 0; l <= 4; l++)
                            {
                                MainForm.serialPort.DiscardInBuffer();
                                crc_AA55 = Validation.GetCRC(dataPacket, 60);
                                bytesCRC = BitConverter.GetBytes(crc_AA55);
                                dataPacket[60] = bytesCRC[0];
                                dataPacket[61] = bytesCRC[1];
                                MainForm.serialPort.Write(dataPacket, 0, 62);
                                MainForm.serialPort.DiscardOutBuffer();
                                Thread.Sleep(50);
                                MainForm.serialPort.Read(recieveCMDArrayBytes, 0, 2);
                                if ((recieveCMDArrayBytes[0] == ackFlash) & (recieveCMDArrayBytes[1] == ackFlash))
                                {
                                    flashStartAddress = flashStartAddress + 1024;
                                    currentAddress = flashStartAddress;
                                    readBytes = BitConverter.GetBytes(currentAddress);
                                    dataPacket[0] = readBytes[0];
                                    dataPacket[1] = readBytes[1];
                                    dataPacket[2] = readBytes[2];
                                    dataPacket[3] = readBytes[3];
                                    dataPacketCounter = 0;
                                    for (int j = 4; j < 64; j++)
                                    {
                                        dataPacket[j] = 0xFF;
                                    }
                                    iCountCalcCRC++;
                                    l = 0;
                                    currentPacketPosition = 4;
                                    break;
                                }
                                else
                                {
                                    if (l == 3)
                                    {
                                        return false;
                                    }
                                }
                            }
                        }
                    }
                    // The remaining dataPacketCounter bytes are sent with a CRC over just the
                    // address and those bytes, so the packet is dataPacketCounter + 6 bytes long.
                    // With no bytes left, it carries only the address and the CRC.
                    for (int l = 0; l <= 4; l++)
                    {
                        MainForm.serialPort.DiscardInBuffer();
                        crc_AA55 = Validation.GetCRC(dataPacket, dataPacketCounter + 4);
                        bytesCRC = BitConverter.GetBytes(crc_AA55);
                        dataPacket[dataPacketCounter + 4] = bytesCRC[0];
                        dataPacket[dataPacketCounter + 5] = bytesCRC[1];
                        MainForm.serialPort.Write(dataPacket, 0, dataPacketCounter + 6);
                        MainForm.serialPort.DiscardOutBuffer();
                        Thread.Sleep(50);
                        MainForm.serialPort.Read(recieveCMDArrayBytes, 0, 2);
                        if ((recieveCMDArrayBytes[0] == ackFlash) & (recieveCMDArrayBytes[1] == ackFlash))
                        {
                                // Acknowledgement of the last data packet sets the bar to 100
                                // whatever the counted bytes gave.
                                this.progressBar.ProgressBarValue = 100;
                                iCountCalcCRC++;
                                l = 0;
                                break;
                        }
                        else
                        {
                            if (l == 3)
                            {
                                return false;
                            }
                        }
                    }
                    #endregion

                    //Write Last Address
                    readBytes = BitConverter.GetBytes(InvalidAddress);
                    dataPacket[0] = readBytes[0];
                    dataPacket[1] = readBytes[1];
                    dataPacket[2] = readBytes[2];
                    dataPacket[3] = readBytes[3];
                    // crc_AA55 still holds the CRC of the last data packet sent, and it goes into
                    // bytes 4 and 5.
                    bytesCRC = BitConverter.GetBytes(crc_AA55);
                    dataPacket[4] = bytesCRC[0];
                    dataPacket[5] = bytesCRC[1];
                    // Bytes 6 to 13 carry the current local time: second, minute, hour, day of
                    // week with Sunday as 0, day, month, then the year as two bytes. Each one-byte
                    // field keeps only BitConverter's first byte.
                    DateTime currentDateTime = DateTime.Now;
                    dataPacket[6] = BitConverter.GetBytes(currentDateTime.Second).First();
                    dataPacket[7] = BitConverter.GetBytes(currentDateTime.Minute).First();
                    dataPacket[8] = BitConverter.GetBytes(currentDateTime.Hour).First();
                    dataPacket[9] = BitConverter.GetBytes((int)currentDateTime.DayOfWeek).First();
                    dataPacket[10] = BitConverter.GetBytes(currentDateTime.Day).First();
                    dataPacket[11] = BitConverter.GetBytes(currentDateTime.Month).First();
                    bytesCRC = BitConverter.GetBytes(currentDateTime.Year);
                    dataPacket[12] = bytesCRC[0];
                    dataPacket[13] = bytesCRC[1];
                    #region CalcCrcDataInvalidAddress

                    // Unlike the data packets, this one is read back without the 50 ms pause. Its
                    // acknowledgement is the method's success, and a fourth failed attempt returns
                    // false.
                    for (int l = 0; l <= 4; l++)
                    {
                        MainForm.serialPort.DiscardInBuffer();
                        crc_AA55 = Validation.GetCRC(dataPacket, 60);
                        bytesCRC = BitConverter.GetBytes(crc_AA55);
                        dataPacket[60] = bytesCRC[0];
                        dataPacket[61] = bytesCRC[1];
                        MainForm.serialPort.Write(dataPacket, 0, 62);
                        MainForm.serialPort.DiscardOutBuffer();
                        MainForm.serialPort.Read(recieveCMDArrayBytes, 0, 2);
                        if ((recieveCMDArrayBytes[0] == ackFlash) & (recieveCMDArrayBytes[1] == ackFlash))
                        {
                            l = 0;
                            return true;
                        }
                        else
                        {
                            if (l == 3)
                            {
                                return false;
                            }
                        }
                    #endregion
                    }
                }
                else
                {
                    return false;
                }
            }
            catch (Exception ex)
            {
                // Any exception from the serial port or the CRC call is logged and reported as
                // failure.
                ExceptionLogger.LogWrite(ex);
                return false;
            }
            return true;
        }
    }
}
