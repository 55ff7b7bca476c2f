/*
 * Flashes a Motorola S-record firmware file to the device over MainForm's serial port when the
 * view raises its update event. UpgradeFirmware reads the file, splits it into CRLF lines, sends
 * the flash start address, and then hands each S1, S2 or S3 data record to SendDataPackets.
 * SendDataPackets packs data bytes into the shared 62-byte sendBlock and has WriteDataPacket send
 * it when it is full, at a sector end or at an address gap. WriteDataPacket also copies each block
 * into an image buffer, and a final packet carries that image's CRC and the current time. The
 * parse and block state lives in instance fields carried between calls, and every write counts as
 * accepted only when the reply's first two bytes both equal 15.
 */
using System;
using System.IO;
using System.Linq;
using System.Data;
using System.Threading;
using Cyberex.UI;
using Cyberex.View;
using Cyberex.Model;
using Cyberex.Classes;
using System.Collections.Generic;
using System.Configuration;
using System.Security.Cryptography;

namespace Cyberex.Controller
{
    /// <summary>
    /// This class handles the controlling part between the model and the View
    /// </summary>
    class UpdateFirmwareController
    {
        /// <summary>
        /// The view whose event starts an upload and whose progress bar the upload updates.
        /// </summary>
        private IUpdateFirmwareView view;
        // Temporary variable to store the size of the firmware availability.
        static UInt32 totalAvailableSize = Convert.ToUInt32(DeviceMapModel.FirmwareImageSize, 16);
        // Stores the starting address from where the sector of the firmware is located
        ushort firmwareFlashStartAddress = Convert.ToUInt16((DeviceMapModel.FirmwareStartAddress), 16);
        /// <summary>
        /// The end of the current sector, used for the check in SendDataPackets, is this value plus
        /// firmwareSectorSize. It is set once per controller and only ever advanced, by the
        /// sector-end branch.
        /// </summary>
        int sectorStartAddress = Convert.ToInt32(DeviceMapModel.FirmwareSectorStartAddress, 16);
        /// <summary>
        /// Index of the data byte being read within the current record.
        /// </summary>
        int byteCounter;
        string subString;
        /// <summary>
        /// The record's byte count field, which covers the address bytes, the data and the
        /// checksum.
        /// </summary>
        byte currentRecordTotalBytesCount;
        /// <summary>
        /// Together with previousRecordAddressInBytes, this lets the next record test whether it
        /// continues where this one ended.
        /// </summary>
        byte previousRecordTotalBytesCount;
        UInt32 currentRecordAddressInBytes;
        UInt32 previousRecordAddressInBytes;
        /// <summary>
        /// Address at which the block after a full or sector-end write starts. The sector-end test
        /// adds packetBytesCounter to it.
        /// </summary>
        UInt32 nextPacketAddress;
        UInt32 currentPacketAddress;
        // Temporarily stores the value of CRC
        ushort tempCRC;
        // Stores the value of bytecounters
        int packetBytesCounter;
        /// <summary>
        /// Sum of the byte counts passed to WriteDataPacket, used only for the progress percentage.
        /// </summary>
        UInt32 totalBytesCounter;
        // Stores the value of equal no. of bytes in a flash sector 
        int firmwareSectorSize = Convert.ToInt32(DeviceMapModel.FirmwareSectorSize);
        // Getts the actual filename of the firmware file
        string fileName;
        // To store the temporary byte values.
        byte[] tempBytes = new byte[5];

        #region Array Initilaization
        //Temporay arrays
        byte[] completeFirmwareDataPacketsArray = new byte[totalAvailableSize + 1];
        /// <summary>
        /// Bytes 0 to 3 hold the block address, 4 to 59 hold 56 data bytes and 60 to 61 hold the
        /// CRC, and 62 bytes go over the wire.
        /// </summary>
        byte[] sendBlock = new byte[65];
        /// <summary>
        /// Reassigned with each BitConverter result, so its length follows the value converted.
        /// </summary>
        byte[] tempBuffer = new byte[3];
        /// <summary>
        /// Replies are read into the start of this buffer, 7 bytes for the start-address command
        /// and 2 for data packets.
        /// </summary>
        byte[] receivedBuffer = new byte[8];
        /// <summary>
        /// The start-address command. Only its first 7 bytes are sent, and bytes 4 to 6 stay zero.
        /// </summary>
        byte[] sendBuffer = new byte[10];
        #endregion

        ///Boolean variables.
        bool isFirstPacket = true;
        /// <summary>
        /// True means the next data record opens a fresh sendBlock at its own address, and opening
        /// the block clears it.
        /// </summary>
        bool isNewBlock = true;

        /// <summary>
        /// Constructor of the UpdatefirmwareController class.
        /// </summary>
        /// <param name="view">Passed view from the caller</param>
        public UpdateFirmwareController(IUpdateFirmwareView view)
        {
            // Each raise of the event runs a whole upload on the raising thread, including its
            // Thread.Sleep pauses.
            this.view = view;
            this.view.UpdateFirmwareToDevice += UpdateFirmwareToDevice;
        }

        /// <summary>
        /// Event Handler for initiating the firmware upload
        /// </summary>
        /// <param name="sender">Reference to the event handler</param>
        /// <param name="e">Event type generic parameter </param>
        public void UpdateFirmwareToDevice(object sender, EventArgs e)
        {
            // The result of UpgradeFirmware is not used here, because each failure path has
            // already shown its own message.
            if (GetFirmwareFile())
            {
                UpgradeFirmware(fileName);
            }
            else
            {
                Validation.ShowErrorMessage("Firmware file for the connected device revision is not available.");
            }
        }

        /// <summary>
        /// Identifies the firmware file name provided in the location. 
        /// </summary>
        /// <returns>Returns the result whether the file name is valid or not.</returns>
        private bool GetFirmwareFile()
        {
            // Only the string is checked here. A missing file surfaces when UpgradeFirmware opens
            // it, and its outer catch reports the file as not available.
            fileName = AppDomain.CurrentDomain.BaseDirectory + ConfigurationManager.AppSettings["firmwareFileAT1000R1"];
            if (fileName != null && fileName != String.Empty)
            {
                return true;
            }
            return false;
        }

        /// <summary>
        /// This function flashes the firmware file into the device.
        /// </summary>
        /// <param name="fileName">File name which has to be uploaded in the device</param>
        /// <returns>Returns the result whether the firmware file is 
        /// upgraded(flashed) to the device</returns>
        private bool UpgradeFirmware(string fileName)
        { 
            try
            {
                #region variable
                DateTime currentTime;
                byte[] packetAddress = new byte[5];
                byte[] invalidFlashAddressBytes = new byte[5];
                // Throws at once for a missing file, which the outer catch turns into the "not
                // available at the defined path" message.
                StreamReader firmwareFileReader = new StreamReader(fileName);
                string hexFileAllLines = string.Empty;
                List<string> hexFileLinesArray = new List<string>();
                int index = 0;
                int lineLength = 0;
                int i;
                int addressBytesCount = 0, counter = 0;
                char checkRecord;
                bool isResponseReceived = false;
                int expectedResponse = 15;
                // Parsed as hexadecimal; its bytes head the final packet instead of a data
                // address.
                int invalidFlashAddress = Convert.ToInt32(DeviceMapModel.InvalidFlashAddress, 16);
                #endregion
                // Initializations
                totalBytesCounter = 0; 
                // Resets the block state so the first data record opens a new block. isFirstPacket
                // is set back to true only at the end of a successful run.
                isNewBlock = true;
                // The clear and the loop below leave every byte that no packet covers at 0xFF, and
                // those bytes still enter the image CRC.
                Array.Clear(completeFirmwareDataPacketsArray, 0, completeFirmwareDataPacketsArray.Length);
                #region InitializeArray
                // The bound stops one short of the last index, so the extra trailing element stays
                // 0. It lies outside the CRC range. With a size of 0x10000, the length is 65537,
                // indices 0 to 65535 get 0xFF and index 65536 stays 0.
                for (int index1 = 0; index1 <= completeFirmwareDataPacketsArray.GetUpperBound(0) - 1; index1++)
                {
                    completeFirmwareDataPacketsArray[index1] = 255; // To initialize all the array element to "FF"
                }
                #endregion
                #region ReadFormFile
                try
                {
                    hexFileAllLines = firmwareFileReader.ReadToEnd();
                }
                #region Catch
                catch (Exception ex)
                {
                    ExceptionLogger.LogWrite(ex);
                    Validation.ShowErrorMessage("Unable to open the file. Check the file name and try again.");
                    return  false;
                }
                #endregion
                #endregion
                // An empty file makes this index throw, which the outer catch reports as a missing
                // file.
                if (hexFileAllLines[0] == 'S')
                {
                    firmwareFileReader.Close();
                    #region ReadLines
                    // Each '\r' ends a line of lineLength characters, and the extra index++ skips
                    // the '\n' that follows it. Lines must therefore end in CRLF, and a last line
                    // without '\r' is not collected.
                    for (; index < hexFileAllLines.Length; index++)
                    {
                        if (hexFileAllLines[index] == '\r')
                        {
                            hexFileLinesArray.Add(hexFileAllLines.Substring(index - lineLength, lineLength));
                            lineLength = 0;
                            index++;
                        }
                        else
                        {
                            lineLength++;
                        }
                    }
                    #endregion
                    #region WriteStartAddress
                    // Builds the start-address command: 0, 5, then firmwareFlashStartAddress as
                    // two bytes in BitConverter's machine byte order.
                    sendBuffer[0] = 0;
                    sendBuffer[1] = 5;
                    packetAddress = BitConverter.GetBytes(firmwareFlashStartAddress);
                    Array.Copy(packetAddress, 0, sendBuffer, 2, packetAddress.GetLength(0));
                    try
                    {
                        // Pending input is dropped first, so the reply read below cannot be left
                        // over from an earlier exchange.
                        MainForm.serialPort.DiscardInBuffer();
                        MainForm.serialPort.Write(sendBuffer, 0, 7);
                        Thread.Sleep(100);
                        MainForm.serialPort.DiscardOutBuffer();
                        // Read returns what has arrived, up to 7 bytes, and only the first two are
                        // checked. A read timeout throws into the catch below.
                        MainForm.serialPort.Read(receivedBuffer, 0, 7);
                        Thread.Sleep(100);
                        // Without this match, isResponseReceived stays false and the whole
                        // flashing section is skipped.
                        if (receivedBuffer[0] == expectedResponse && receivedBuffer[1] == expectedResponse)
                        {
                            isResponseReceived = true;
                        }
                    }
                    catch (Exception ex)
                    {
                        ExceptionLogger.LogWrite(ex);
                        Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                        return false;
                    }
                    #endregion
                    #region ReadHexFile
                    if (isResponseReceived)
                    {
                        // Walks every collected line in order, and any line that does not start
                        // with 'S' aborts the upload.
                        for (i = 0; i < hexFileLinesArray.Count; i++)
                        {
                            if (hexFileLinesArray[i][0] != 'S')
                            {
                                Validation.ShowErrorMessage("Error flashing Firmware. Invalid file format.");
                                return false;
                            }
                            checkRecord = hexFileLinesArray[i][1];
                            // Only types 1 to 3 carry data. The other accepted types pass without
                            // action, while any unlisted type shows an error and the loop goes on
                            // to the next line.
                            if (checkRecord == '0' || checkRecord == '1' || checkRecord == '2' || checkRecord == '3' ||
                                checkRecord == '5' || checkRecord == '7' || checkRecord == '8' || checkRecord == '9')
                            {
                                if (checkRecord == '1' || checkRecord == '2' || checkRecord == '3')
                                {
                                    if (checkRecord == '1')
                                    {
                                        // Address field widths in hex characters are 4, 6 and 8
                                        // for S1, S2 and S3. Each counter is the address byte
                                        // count plus the checksum byte, plus one.
                                        addressBytesCount = 4; counter = 4;
                                    }
                                    else if (checkRecord == '2')
                                    {
                                        addressBytesCount = 6; counter = 5;
                                    }
                                    else if (checkRecord == '3')
                                    {
                                        addressBytesCount = 8; counter = 6;
                                    }

                                    #region SendDataTillBlockEnds
                                    // The record is packed into the shared sendBlock, which may be
                                    // sent several times before the record is done.
                                    if (!SendDataPackets(hexFileLinesArray[i], addressBytesCount, counter))
                                    {
                                        Validation.ShowErrorMessage("Error in Updating");
                                        return false;
                                    }
                                    #endregion

                                }
                            }
                            else
                            {
                                Validation.ShowErrorMessage("Error flashing Firmware. Invalid file format.");
                            }
                        }

                        #region Write the last clock packet
                        // Sends whatever is left in sendBlock with a count of 60. Because the loop
                        // gives up when the attempt at index 3 fails, at most four writes are
                        // made, and an exception ends the upload at once.
                        for (int packetWriteRetries = 0; packetWriteRetries <= 4; packetWriteRetries++)
                        {
                            try
                            {
                                if (WriteDataPacket(sendBlock, 60))
                                {
                                    break;
                                }
                            }
                            catch (Exception ex)
                            {
                                ExceptionLogger.LogWrite(ex);
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                            if (packetWriteRetries == 3)
                            {
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                        }
                        #endregion

                        #region Select firmware address to be executed
                        // The final packet carries the invalid-flash address in bytes 0 to 3, the
                        // image CRC in bytes 4 to 5, the current time in bytes 6 to 13 and its own
                        // CRC in bytes 60 to 61.
                        Thread.Sleep(100);

                        invalidFlashAddressBytes = BitConverter.GetBytes(invalidFlashAddress);
                        // Clears bytes 0 to 61, so the unused tail is zero rather than 0xFF before
                        // the packet CRC is taken.
                        Array.Clear(sendBlock, 0, 62);

                        sendBlock[0] = invalidFlashAddressBytes[0];
                        sendBlock[1] = invalidFlashAddressBytes[1];
                        sendBlock[2] = invalidFlashAddressBytes[2];
                        sendBlock[3] = invalidFlashAddressBytes[3];

                        // The CRC covers totalAvailableSize bytes of the image buffer, so the 0xFF
                        // filler counts as well as the written blocks.
                        tempCRC = Validation.GetCRC(completeFirmwareDataPacketsArray, Convert.ToInt32(totalAvailableSize));
                        tempBuffer = BitConverter.GetBytes(tempCRC);

                        sendBlock[4] = tempBuffer[0];
                        sendBlock[5] = tempBuffer[1];

                        currentTime = DateTime.Now;

                        // First() takes the low byte on a little-endian machine. For example, hour
                        // 14 becomes 0x0E.
                        sendBlock[6] = BitConverter.GetBytes(currentTime.Second).First();
                        sendBlock[7] = BitConverter.GetBytes(currentTime.Minute).First();
                        sendBlock[8] = BitConverter.GetBytes(currentTime.Hour).First();
                        sendBlock[9] = BitConverter.GetBytes((int)currentTime.DayOfWeek).First();
                        sendBlock[10] = BitConverter.GetBytes(currentTime.Day).First();
                        sendBlock[11] = BitConverter.GetBytes(currentTime.Month).First();
                        tempBuffer = BitConverter.GetBytes(currentTime.Year);
                        sendBlock[12] = tempBuffer[0];
                        sendBlock[13] = tempBuffer[1];

                        for (int packetWriteRetries = 0; packetWriteRetries <= 4; packetWriteRetries++)
                        {
                            try
                            {
                                MainForm.serialPort.DiscardInBuffer();

                                // The CRC over bytes 0 to 59 is stored low byte first, and it is
                                // recomputed on each attempt over the same content.
                                tempCRC = Validation.GetCRC(sendBlock, 60);
                                tempBuffer = BitConverter.GetBytes(tempCRC);

                                sendBlock[60] = tempBuffer[0];
                                sendBlock[61] = tempBuffer[1];

                                MainForm.serialPort.Write(sendBlock, 0, 62);
                                // Progress is set to 100 before the reply to this packet has been
                                // read.
                                view.ProgressBarValue = 100;
                                Thread.Sleep(200);

                                MainForm.serialPort.DiscardOutBuffer();
                                // Only two reply bytes are read here, and both must equal 15 for
                                // the packet to count as accepted.
                                MainForm.serialPort.Read(receivedBuffer, 0, 2);

                                if (receivedBuffer[0] == expectedResponse && receivedBuffer[1] == expectedResponse)
                                {
                                    break;
                                }
                            }
                            catch (Exception ex)
                            {
                                ExceptionLogger.LogWrite(ex);
                                view.ProgressBarValue = 0;
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                            if (packetWriteRetries == 3)
                            {
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                        }
                        #endregion

                        // Reached only after the final packet is accepted.
                        Validation.ShowSuccessMessage("Firmware update complete.");
                        isResponseReceived = false;
                    }
                    #endregion
                }
                else
                {
                    firmwareFileReader.Close();
                    Validation.ShowErrorMessage("Error flashing Firmware. Invalid file format.");
                    return false;
                }
                // Resetting this lets the next upload through this controller open a fresh first
                // block.
                isFirstPacket = true;
                return true;

            }
            catch (Exception ex)
            {
                // Besides a missing file, this catches any other uncaught error in the upload,
                // such as a bad hex digit while parsing, and shows the same message for all of
                // them.
                ExceptionLogger.LogWrite(ex);
                Validation.ShowErrorMessage("Firmware file for the connected device is not available at the defined path.");
                return false;
            }
        }

        /// <summary>
        /// This function sends the data packets to the device.
        /// </summary>
        /// <param name="addressBytesCount">hex address of the firmware file</param>
        /// <param name="counter">byte counter</param>
        /// <param name="currentLine">Hexadecimal file all lines</param>
        /// <returns>Returns the result whether packets are sent to the device.</returns>
        private bool SendDataPackets(string currentLine, int addressBytesCount, int counter)
        {
            #region variables
            // To get hex record in bytes
            subString = currentLine.Substring(2, 2);
            // The record's byte count covers the address, the data and the checksum. For example,
            // S1 with count 0x13 gives 19 - 3 = 16 data bytes, so the loop below runs from 0 to
            // 15.
            currentRecordTotalBytesCount = Convert.ToByte(Convert.ToInt16(subString, 16));

            // Total address in bytes of the hex file
            subString = currentLine.Substring(4, addressBytesCount);

            // The address is parsed from 4, 6 or 8 hex characters, depending on the record type.
            currentRecordAddressInBytes = Convert.ToUInt32(subString, 16);
            #endregion
            // A record below the flash start address is skipped entirely and does not update the
            // previous-record fields.
            if (currentRecordAddressInBytes >= (firmwareFlashStartAddress))
            {
                tempBytes = BitConverter.GetBytes(currentRecordAddressInBytes);
                // The first record skips the continuity test and opens a block, since isNewBlock
                // was set true at the start of the upload.
                if (!isFirstPacket)
                {
                    // A record continues the current block when it starts where the last one
                    // ended. The previous count minus counter - 1 (address bytes and checksum byte
                    // of this record's type) gives its data length.
                    if (currentRecordAddressInBytes == (previousRecordAddressInBytes + previousRecordTotalBytesCount + 1 - counter))
                    {
                        // For example, a previous S1 record at 0x8000 with count 0x13 ends at
                        // 0x8000 + 19 + 1 - 4 = 0x8010, so a record at 0x8010 keeps filling the
                        // same block.
                        isNewBlock = false;
                    }
                    else
                    {
                        // On an address gap, the partly filled block is written with its real byte
                        // count before a new block opens at this record's address.
                        isNewBlock = true;
                        for (int packetWriteRetries = 0; packetWriteRetries <= 4; packetWriteRetries++)
                        {
                            try
                            {
                                if (WriteDataPacket(sendBlock, packetBytesCounter))
                                {
                                    break;
                                }
                            }
                            catch (Exception ex)
                            {
                                ExceptionLogger.LogWrite(ex);
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                            if (packetWriteRetries == 3)
                            {
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                        }
                    }
                }

                // Opening a block writes this record's address into bytes 0 to 3 and fills indices
                // 4 to 63 with 0xFF. Bytes 60 and 61 are overwritten with the CRC when the block
                // is sent.
                if (isNewBlock)
                {
                    isFirstPacket = false;
                    isNewBlock = false;
                    sendBlock[0] = tempBytes[0];
                    sendBlock[1] = tempBytes[1];
                    sendBlock[2] = tempBytes[2];
                    sendBlock[3] = tempBytes[3];
                    packetBytesCounter = 0;
                    for (int index = 4; index <= 6 + 57; index++)
                    {
                        sendBlock[index] = 255;
                    }
                }

                byteCounter = 0;
                // The loop bound uses <=, so it runs once per data byte; the data follows the
                // address field.
                while (byteCounter <= currentRecordTotalBytesCount - counter)
                {
                    subString = currentLine.Substring(4 + addressBytesCount + (2 * byteCounter), 2);
                    // Writing at 4 + packetBytesCounter lets one block fill across several
                    // contiguous records.
                    sendBlock[4 + packetBytesCounter] = Convert.ToByte(Convert.ToInt16(subString, 16));
                    packetBytesCounter++;

                    #region SectorBoundsChecked
                    // The block is sent early when it reaches the end of the sector. For example,
                    // with a sector start of 0x8000, a size of 1024 and nextPacketAddress 0x83E0,
                    // this fires after 32 bytes, and the next block starts exactly at 0x8400.
                    if ((nextPacketAddress + packetBytesCounter) == (sectorStartAddress + firmwareSectorSize))
                    {
                        MainForm.serialPort.DiscardOutBuffer();
                        for (int packetWriteRetries = 0; packetWriteRetries <= 4; packetWriteRetries++)
                        {
                            try
                            {
                                if (WriteDataPacket(sendBlock, packetBytesCounter))
                                {
                                    // The percentage uses the image buffer length. For example,
                                    // 32768 bytes of 65537 gives 3276800 / 65537 = 49.
                                    view.ProgressBarValue = Convert.ToInt32(totalBytesCounter * 100 / completeFirmwareDataPacketsArray.Length);
                                    sectorStartAddress += firmwareSectorSize;
                                    nextPacketAddress = Convert.ToUInt32(sectorStartAddress);
                                    tempBytes = (BitConverter.GetBytes(nextPacketAddress));
                                    sendBlock[0] = tempBytes[0];
                                    sendBlock[1] = tempBytes[1];
                                    sendBlock[2] = tempBytes[2];
                                    sendBlock[3] = tempBytes[3];
                                    packetBytesCounter = 0;
                                    for (int index = 4; index <= 6 + 58; index++)
                                    {
                                        sendBlock[index] = 255;
                                    }
                                    break;
                                }
                            }
                            catch (Exception ex)
                            {
                                ExceptionLogger.LogWrite(ex);
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                            if (packetWriteRetries == 3)
                            {
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                        }
                    }
                    #endregion
                    else if (packetBytesCounter == 56)
                    {
                        for (int packetWriteRetries = 0; packetWriteRetries <= 4; packetWriteRetries++)
                        {
                            try
                            {
                                if (WriteDataPacket(sendBlock, packetBytesCounter))
                                {
                                    // The address is read back from bytes 0 to 3 of the block that
                                    // was just sent.
                                    currentPacketAddress = BitConverter.ToUInt32(sendBlock, 0);
                                    nextPacketAddress = currentPacketAddress + 56;
                                    tempBytes = (BitConverter.GetBytes(nextPacketAddress));
                                    sendBlock[0] = tempBytes[0];
                                    sendBlock[1] = tempBytes[1];
                                    sendBlock[2] = tempBytes[2];
                                    sendBlock[3] = tempBytes[3]; packetBytesCounter = 0;
                                    for (int index = 4; index <= 6 + 57; index++)
                                    {
                                        sendBlock[index] = 255;
                                    }
                                    break;
                                }
                            }
                            catch (Exception ex)
                            {
                                ExceptionLogger.LogWrite(ex);
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                            if (packetWriteRetries == 3)
                            {
                                Validation.ShowErrorMessage("Cannot communicate with the device.Try reconnecting device again.");
                                return false;
                            }
                        }
                    }
                    // The byte counter advances after any mid-record write, so one record's bytes
                    // can span two blocks.
                    byteCounter++;
                }

                // Saved only for records at or above the start address, for the continuity test of
                // the next record.
                previousRecordAddressInBytes = currentRecordAddressInBytes;
                previousRecordTotalBytesCount = currentRecordTotalBytesCount;
            }
            return true;
        }

        /// <summary>
        /// Writes the data packets to the device.
        /// </summary>
        /// <param name="sentBlock">Array of block to be sent</param>
        /// <param name="packetBytesCounter">Number of bytes counter</param>
        /// <returns>Returns the result whether the packets are written
        /// successful or not to the device.</returns>
        private bool WriteDataPacket(byte[] sentBlock, int packetBytesCounter)
        {
            #region variables
            int expectedResponse = 15;

            MainForm.serialPort.DiscardInBuffer();
            // The CRC covers the address and data, bytes 0 to 59, and is stored low byte first in
            // bytes 60 and 61.
            tempCRC = Validation.GetCRC(sentBlock, 60);
            tempBuffer = BitConverter.GetBytes(tempCRC);
            sentBlock[60] = tempBuffer[0];
            sentBlock[61] = tempBuffer[1];

            // Copies all 56 data bytes, padding included, into the image at the block address
            // minus the start address. For example, a block at 0x8038 with a start address of
            // 0x8000 lands at offset 56. Every caller here passes sendBlock itself.
            Array.Copy(sendBlock, 4, completeFirmwareDataPacketsArray, (BitConverter.ToInt32(sentBlock, 0) - firmwareFlashStartAddress), 56);
            // Adds the passed count on every call, for the progress bar.
            totalBytesCounter = totalBytesCounter + Convert.ToUInt32(packetBytesCounter);
            #endregion

            // Sends the 62-byte packet of address, 56 data bytes and CRC.
            MainForm.serialPort.Write(sentBlock, 0, 62);
            MainForm.serialPort.DiscardOutBuffer();
            // To receive the first two byte, remaining is ignored
            MainForm.serialPort.Read(receivedBuffer, 0, 2);

            // Any other reply returns false so the caller retries, while a read timeout throws
            // into the caller's catch.
            if (receivedBuffer[0] == expectedResponse && receivedBuffer[1] == expectedResponse)
            {
                return true;
            }
            return false;
        }
    }
}
