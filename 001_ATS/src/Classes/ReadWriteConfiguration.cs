/*
 * Moves configuration data and the event log between the host and a device over the shared
 * MainForm.serialPort, using one packet protocol throughout. Each exchange starts with a 7-byte
 * request: type and subtype in bytes 0-1 and, where needed, a 4-byte address. The device accepts
 * when the first two reply bytes are 0x0F 0x0F, and data then moves in 62-byte packets whose last
 * two bytes are a GetCRC checksum over the first 60. The write methods send a profile in 56-byte
 * chunks that never cross a sector line, then a closing packet carrying the last CRC and the host
 * time; the read methods request packets one at a time and rebuild integers, fixed-length strings
 * or event records. CreateDataTable uses reflection to build the lists the write methods take, and
 * the serial methods log exceptions, reporting failure as false or, for the event log, a partial
 * table.
 */
using ATS.Model;
using ATS.UI;
using ATS.UI.UserControls;
using System;
using System.Collections.Generic;
using System.Data;
using System.IO.Ports;
using System.Linq;
using System.Security.Cryptography;
using System.Text;

namespace ATS.Classes
{
    /// <summary>
    /// This class contains all the functionalities of writing and reading the configuration settings on device.
    /// </summary>
    public class ReadWriteConfiguration
    {
        #region Declaration
        /// <summary>
        /// Shared by both numeric methods: each call replaces it with a new ProgressBar and updates
        /// ProgressBarValue as it goes, so only the latest operation's bar is held here.
        /// </summary>
        public static ProgressBar progressBar;
        #endregion
        #region Methods

        /// <summary>
        /// Writes inetgerparameters to device.
        /// </summary>
        /// <param name="numericParameter">List of Numeric Parameters to be written.</param>
        /// <param name="profileNumber">Profile number on whichh parameters are to be written.</param>
        /// <returns></returns>
        public static bool WriteNumericParametersToDevice(List<int> numericParameter, int profileNumber)
        {

            // Flash addresses in DeviceMapModel are hex strings and are parsed in base 16; the
            // per-profile counts and the sector size below are parsed as decimal.
            int numericParameterStartAddress = Convert.ToInt32(DeviceMapModel.IntegerParamsStartAddress, 16);
            int InvalidAddress = Convert.ToInt32(DeviceMapModel.InvalidFlashAddress, 16);
            int lastWriteAddress = Convert.ToInt32(DeviceMapModel.IntegerParamsStartAddress, 16);
            // The acknowledgement byte: a reply counts as accepted only when both of its first two
            // bytes equal it.
            int parameterWriteConfirmation = 0x0F;
            byte[] parameter = new byte[3];

            int loopIndex = 0;
            byte[] crcBytes = new byte[3];
            int nextPacketAddress = 0;
            ushort packetCounter = 0;
            // Data packet layout: bytes 0-3 hold the flash address, bytes 4-59 hold up to 56
            // payload bytes and bytes 60-61 hold the CRC of bytes 0-59, so a full packet sends 62
            // of the 64 allocated bytes.
            byte[] writePacket = new byte[64];
            byte[] headerPacket = new byte[9];
            byte[] writeData = new byte[4];
            // Sized to hold the 7-byte header reply; replies to data packets use only its first
            // two bytes.
            byte[] readData = new byte[7];
            ushort crc = 0x0000;
            // Each integer parameter takes two bytes in flash, so a profile spans
            // parameterPerProfile * 2 bytes and profile n starts n times that far past the start
            // address.
            int parameterPerProfile = Convert.ToInt32(DeviceMapModel.GUIIntegerParamsPerProfile);
            int parameterSectorSize = Convert.ToInt32(DeviceMapModel.ParameterSectorSize);

            progressBar = new ProgressBar();

            progressBar.ProgressBarValue = 0;

            // Rounds the profile's start address down to a 1024-byte boundary, the sector base the
            // first packet falls in. Example: start 4096, profile 2 and 100 parameters per profile
            // give 4096 + 400 = 4496; 4496 / 1024 = 4, so lastWriteAddress becomes 4096.
            lastWriteAddress = (numericParameterStartAddress + (profileNumber) * parameterPerProfile * 2) / 1024;
            lastWriteAddress = lastWriteAddress * 1024;

            headerPacket[0] = 0x00; //Packet Type = 0
            headerPacket[1] = 0x04; //Packet Sub-type = 4            
            // The header carries the profile's start address in bytes 2-5, in BitConverter's byte
            // order. Only 7 of its 9 bytes are sent, so byte 6 goes out as zero.
            writeData = BitConverter.GetBytes((numericParameterStartAddress + (profileNumber) * parameterPerProfile * 2));
            Array.Copy(writeData, 0, headerPacket, 2, 4);
                       
            try
            {
                // Stale input is dropped before the header so the 7-byte read sees only the reply
                // to this request; the 50 ms sleep gives the device time to answer.
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(headerPacket, 0, 7);
                System.Threading.Thread.Sleep(50);

                MainForm.serialPort.Read(readData, 0, 7);

                // Only the first two reply bytes are checked and the rest are ignored. Any other
                // reply ends the method with false before the bar is shown or any data is sent.
                if (readData[0] == parameterWriteConfirmation && readData[1] == parameterWriteConfirmation)
                {
                    progressBar.Show();
                    // The same address as in the header. It goes into bytes 0-3 of the first data
                    // packet and moves forward as each packet is acknowledged.
                    nextPacketAddress = (numericParameterStartAddress + (profileNumber) * parameterPerProfile * 2);
                    writeData = BitConverter.GetBytes(nextPacketAddress);
                    writePacket[0] = writeData[0];
                    writePacket[1] = writeData[1];
                    writePacket[2] = writeData[2];
                    writePacket[3] = writeData[3];

                    // loopIndex counts the payload bytes now in writePacket, which start at offset
                    // 4.
                    loopIndex = 0;

                    for (int parameterIndex = 0; parameterIndex < numericParameter.Count(); parameterIndex++)//For every integer parameter
                    {                        
                        // Only the first two bytes from GetBytes are stored; on a little-endian
                        // machine these are the low 16 bits, so 300 (0x012C) is written as 0x2C,
                        // 0x01.
                        parameter = BitConverter.GetBytes(numericParameter[parameterIndex]);

                        writePacket[loopIndex + 4] = parameter[0];
                        writePacket[loopIndex + 5] = parameter[1];

                        // Two bytes per parameter, so the 56-byte payload fills after 28
                        // parameters.
                        loopIndex += 2;
                        /*When we complete 56 bytes we will save those
                        bytes to flash*/
                        if (loopIndex == 56)
                        {
                            // Up to four attempts are made, and the method reports failure if
                            // every attempt fails.
                            for (int configurationSectionburnAttemptCounter = 0; configurationSectionburnAttemptCounter <= 4; configurationSectionburnAttemptCounter++)
                            {
                                // Each attempt recomputes the CRC over the 60 address and payload
                                // bytes and resends all 62 bytes. The device answers with two
                                // bytes, and only a 0x0F 0x0F pair moves on to the next packet.
                                MainForm.serialPort.DiscardInBuffer();
                                crc = GetCRC(writePacket, 60);
                                crcBytes = BitConverter.GetBytes(crc);
                                writePacket[60] = crcBytes[0];
                                writePacket[61] = crcBytes[1];

                                MainForm.serialPort.Write(writePacket, 0, 62);
                                MainForm.serialPort.DiscardOutBuffer();

                                System.Threading.Thread.Sleep(50);

                                MainForm.serialPort.Read(readData, 0, 2);

                                if (readData[0] == parameterWriteConfirmation && readData[1] == parameterWriteConfirmation)
                                {
                                    // Packet is successfully data pakcet
                                    nextPacketAddress = nextPacketAddress + 56;
                                    // The next packet's address follows directly after the 56
                                    // bytes just stored; for example, 4496 becomes 4552.
                                    writeData = BitConverter.GetBytes(nextPacketAddress);
                                    writePacket[0] = writeData[0];
                                    writePacket[1] = writeData[1];
                                    writePacket[2] = writeData[2];
                                    writePacket[3] = writeData[3];

                                    // Payload and CRC bytes are reset to 0xFF so that bytes not
                                    // yet filled in the next packet read as 0xFF rather than as
                                    // old data.
                                    loopIndex = 0;
                                    //Clearing out array for new set of data to be saved
                                    for (int i = 4; i < 64; i++)
                                    {
                                        writePacket[i] = 0xFF;
                                    }
                                    packetCounter++;
                                    configurationSectionburnAttemptCounter = 0;
                                    // break leaves only the attempt loop; the outer loop carries
                                    // on with the next parameter.
                                    break;
                                }
                                else if (configurationSectionburnAttemptCounter == 3)
                                {
                                   return false;
                                }
                            }
                        }
                        /*If we complete 1 sector (1K bytes) we will save the current 1K data and  will 
                        start collecting of new sector data. */
                        else if(nextPacketAddress + loopIndex == lastWriteAddress +parameterSectorSize)
                        {
                            // Sends the packet early when its end lands exactly on the sector
                            // limit, so no packet spans two sectors. With a 1024-byte sector at
                            // 4096 and a profile start of 4496, the twelfth packet starts at 5112
                            // and reaches 5120 after 8 payload bytes (four parameters), so it is
                            // flushed there. The rest of its 62 bytes go out as they stand.
                            for (int configurationSectionburnAttemptCounter = 0; configurationSectionburnAttemptCounter <= 4; configurationSectionburnAttemptCounter++)
                            {
                                MainForm.serialPort.DiscardInBuffer();
                                crc = GetCRC(writePacket, 60);
                                crcBytes = BitConverter.GetBytes(crc);
                                writePacket[60] = crcBytes[0];
                                writePacket[61] = crcBytes[1];

                                MainForm.serialPort.Write(writePacket, 0, 62);
                                MainForm.serialPort.DiscardOutBuffer();

                                System.Threading.Thread.Sleep(50);

                                MainForm.serialPort.Read(readData, 0, 2);

                                if (readData[0] == parameterWriteConfirmation && readData[1] == parameterWriteConfirmation)
                                {
                                    // After a sector flush, the sector base moves on by
                                    // parameterSectorSize and the next packet starts exactly at
                                    // it; for example, 4096 + 1024 = 5120.
                                    lastWriteAddress = lastWriteAddress + parameterSectorSize;
                                    nextPacketAddress = lastWriteAddress;
                                    writeData = BitConverter.GetBytes(nextPacketAddress);
                                    writePacket[0] = writeData[0];
                                    writePacket[1] = writeData[1];
                                    writePacket[2] = writeData[2];
                                    writePacket[3] = writeData[3];

                                    loopIndex = 0;
                                    //Clearing out array for new set of data to be saved
                                    for (int i = 4; i < 64; i++)
                                    {
                                        writePacket[i] = 0xFF;
                                    }
                                    packetCounter++;
                                    configurationSectionburnAttemptCounter = 0;

                                    break;
                                }
                                else if (configurationSectionburnAttemptCounter == 3)
                                {
                                   return false;
                                }
                            }
                        }
                        // Progress is the index reached over the profile size; for example, index
                        // 49 of 100 gives 49. The float cast keeps integer division from rounding
                        // it to 0.
                        progressBar.ProgressBarValue = Convert.ToInt32((float)parameterIndex / parameterPerProfile * 100);
                    }


                    //Save remaining data
                    for (int configurationSectionburnAttemptCounter = 0; configurationSectionburnAttemptCounter <= 4; configurationSectionburnAttemptCounter++)
                    {
                        // This loop wraps each attempt in its own try, so an exception in any
                        // attempt is logged and ends the method with false at once, without a
                        // retry.
                        try
                        {
                            MainForm.serialPort.DiscardInBuffer();
                            // The trailing packet is trimmed to its contents: the CRC covers the 4
                            // address bytes plus loopIndex payload bytes and is placed right after
                            // them. For example, 10 leftover parameters give loopIndex 20, a CRC
                            // over 24 bytes at offsets 24-25, and 26 bytes sent. With nothing left
                            // over, only the address and CRC go out.
                            crc = GetCRC(writePacket, loopIndex + 4);

                            crcBytes = BitConverter.GetBytes(crc);
                            writePacket[loopIndex + 4] = crcBytes[0];
                            writePacket[loopIndex + 5] = crcBytes[1];
                            /*Remaining entire bytes is less than 64 hence we will be sending data as
                            [PCLK][SUB-TYPE][Address of the PACKET]{[loopindex+4 numbers of byte]crc(2Bytes)}  Total = loopindex+4+6 */
                            MainForm.serialPort.Write(writePacket, 0, loopIndex + 6);
                            MainForm.serialPort.DiscardOutBuffer();

                            System.Threading.Thread.Sleep(50);

                            MainForm.serialPort.Read(readData, 0, 2);

                            if (readData[0] == parameterWriteConfirmation && readData[1] == parameterWriteConfirmation)
                            {
                                // The bar is set to 100 only once this last data packet is
                                // confirmed.
                                progressBar.ProgressBarValue = 100;
                                packetCounter++;
                                configurationSectionburnAttemptCounter = 0;
                                break;
                            }
                        }
                        catch (Exception ex)
                        {
                            ExceptionLogger.LogWrite(ex);
                            return false;
                        }
                        if (configurationSectionburnAttemptCounter == 3)
                        {
                            return false;
                        }
                    }

                    //Save lastwrite address
                    writeData = BitConverter.GetBytes(InvalidAddress);
                    // The closing packet is addressed to InvalidFlashAddress instead of a
                    // parameter address. Its payload holds the CRC of the last data packet in
                    // bytes 4-5 and the host's local time in bytes 6-13.
                    writePacket[0] = writeData[0];
                    writePacket[1] = writeData[1];
                    writePacket[2] = writeData[2];
                    writePacket[3] = writeData[3];

                    // crc still holds the value computed for the trailing data packet, because
                    // nothing has reassigned it since that packet was confirmed.
                    parameter = BitConverter.GetBytes(crc);
                    writePacket[4] = parameter[0];
                    writePacket[5] = parameter[1];
                    // Each time field keeps only the first byte of its GetBytes result. DayOfWeek
                    // counts Sunday as 0, and the year takes two bytes.
                    DateTime dt = DateTime.Now;
                    writePacket[6] = BitConverter.GetBytes(dt.Second).First();
                    writePacket[7] = BitConverter.GetBytes(dt.Minute).First();
                    writePacket[8] = BitConverter.GetBytes(dt.Hour).First();
                    writePacket[9] = BitConverter.GetBytes((int)dt.DayOfWeek).First();
                    writePacket[10] = BitConverter.GetBytes(dt.Day).First();
                    writePacket[11] = BitConverter.GetBytes(dt.Month).First();
                    parameter = BitConverter.GetBytes(dt.Year);
                    writePacket[12] = parameter[0];
                    // Bytes 14-59 are not cleared for this packet and keep whatever earlier
                    // packets left there; the CRC still covers all 60 bytes.
                    writePacket[13] = parameter[1];


                    // Only a confirmed closing packet makes the method return true. A fully
                    // confirmed data stream followed by four unconfirmed closing attempts still
                    // returns false.
                    for (int configurationSectionburnAttemptCounter = 0; configurationSectionburnAttemptCounter <= 4; configurationSectionburnAttemptCounter++)
                    {
                        MainForm.serialPort.DiscardInBuffer();
                        crc = GetCRC(writePacket, 60);

                        crcBytes = BitConverter.GetBytes(crc);
                        writePacket[60] = crcBytes[0];
                        writePacket[61] = crcBytes[1];
                        MainForm.serialPort.Write(writePacket, 0, 62);
                        MainForm.serialPort.DiscardOutBuffer();

                        MainForm.serialPort.Read(readData, 0, 2);

                        if (readData[0] == parameterWriteConfirmation && readData[1] == parameterWriteConfirmation) //Confirmation received from the device.
                        {
                            configurationSectionburnAttemptCounter = 0;
                            return true;
                        }
                        else if (configurationSectionburnAttemptCounter == 3) //If the attempts fail, parameters writing is unsuccessful hence breaking the loop.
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
                // Any exception from the serial port or the conversions is logged and reported as
                // false; packets already confirmed stay written on the device.
                ExceptionLogger.LogWrite(ex);
                return false;
            }
            return true;
        }
     
        /// <summary>
        /// Writes the string parameters to the device.
        /// </summary>
        /// <param name="stringParameters">String parameter to be written.</param>
        /// <param name="profileNumber">Profile number on which parameters are to be written.</param>
        /// <returns></returns>
        public static bool WriteStringParametersToDevice(List<string> stringParameters, int profileNumber)
        {
            // Follows the same packet protocol as the numeric write, but each character takes one
            // byte. A profile therefore spans AuxStringsPerProfile * AuxStringParamLengthPerString
            // bytes, and the waits here are 60 ms.
            int stringParameterStartAddress = Convert.ToInt32(DeviceMapModel.AuxStringParamsStartAddress, 16);
            int lastWriteAddress = Convert.ToInt32(DeviceMapModel.AuxStringParamsStartAddress, 16);
            int InvalidAddress = Convert.ToInt32(DeviceMapModel.InvalidFlashAddress, 16);

            int nextPacketAddress;
            ushort packetCounter = 0;
            int loopIndex = 0;
            byte[] crcBytes = new byte[2];
            byte[] headerPacket = new byte[9];
            byte[] writeData = new byte[4];
            byte[] readData = new byte[7];
            byte[] writePacket = new byte[64];

            // Example: 8 strings of 20 characters make 160 bytes per profile, so profile 3 starts
            // 480 bytes past AuxStringParamsStartAddress.
            int parameterPerProfile = Convert.ToInt32(DeviceMapModel.AuxStringsPerProfile);
            int stringParameterLengthPerString = Convert.ToInt32(DeviceMapModel.AuxStringParamLengthPerString);
            ushort crc = 0x0000;
            int parameterSectorSize = Convert.ToInt32(DeviceMapModel.ParameterSectorSize);
            int parameterWriteConfirmation = 0x0F;

            // Rounds the profile start down to the 1024-byte boundary that contains it, as the
            // numeric write does.
            lastWriteAddress = (stringParameterStartAddress + (profileNumber) * parameterPerProfile * stringParameterLengthPerString) / 1024;
            lastWriteAddress = lastWriteAddress * 1024;

            headerPacket[0] = 0x00; //Packet Type = 0
            headerPacket[1] = 0x04; //Packet Sub-type = 4
            writeData = BitConverter.GetBytes((stringParameterStartAddress + (profileNumber) * parameterPerProfile * stringParameterLengthPerString));
            Array.Copy(writeData, 0, headerPacket, 2, 4);

            try
            {
                // A 60 ms sleep comes before and after the header write. The reply is read as 7
                // bytes, and only its first two are checked.
                MainForm.serialPort.DiscardInBuffer();
                System.Threading.Thread.Sleep(60);
                MainForm.serialPort.Write(headerPacket, 0, 7);
                System.Threading.Thread.Sleep(60);
                MainForm.serialPort.Read(readData, 0, 7);

                // & on two bools evaluates both sides and gives the same result as && here.
                if (readData[0] == parameterWriteConfirmation & readData[1] == parameterWriteConfirmation)
                {
                    nextPacketAddress = (stringParameterStartAddress + (profileNumber) * parameterPerProfile * stringParameterLengthPerString);

                    writeData = BitConverter.GetBytes(nextPacketAddress);
                    writePacket[0] = writeData[0];
                    writePacket[1] = writeData[1];
                    writePacket[2] = writeData[2];
                    writePacket[3] = writeData[3];

                    loopIndex = 0;

                    // Strings are neither padded nor cut here, so each adds exactly its own
                    // length; the fixed-length layout relies on the caller, such as
                    // CreateDataTable padding to 20. An empty list still sends the trailing packet
                    // with no payload.
                    foreach (string aStringParameter in stringParameters)//For every string parameter
                    {
                        for (int aStringCharacterCounter = 0; aStringCharacterCounter < aStringParameter.Length; aStringCharacterCounter++) //For every character of the string
                        {
                            char aCharacter = aStringParameter[aStringCharacterCounter];
                            // Convert.ToByte(char) throws OverflowException for characters above
                            // 255. The outer catch then logs it and returns false, and packets
                            // sent before that point stay written.
                            writePacket[loopIndex + 4] = Convert.ToByte(aCharacter);
                            // One byte per character, so a full 56-byte packet can end in the
                            // middle of a string, which then continues in the next packet.
                            loopIndex++;
                            /*When we complete 56 bytes we will save those bytes to flash*/
                            if (loopIndex == 56)
                            {
                                // Same flush and retry rule as the numeric write: the CRC over
                                // bytes 0-59 is recomputed and all 62 bytes are resent on every
                                // attempt.
                                for (int configurationSectionburnAttemptCounter = 0; configurationSectionburnAttemptCounter <= 4; configurationSectionburnAttemptCounter++)
                                {
                                    MainForm.serialPort.DiscardInBuffer();
                                    crc = GetCRC(writePacket, 60);
                                    crcBytes = BitConverter.GetBytes(crc);
                                    writePacket[60] = crcBytes[0];
                                    writePacket[61] = crcBytes[1];

                                    MainForm.serialPort.Write(writePacket, 0, 62);
                                    MainForm.serialPort.DiscardOutBuffer();
                                    System.Threading.Thread.Sleep(60);
                                    MainForm.serialPort.Read(readData, 0, 2);

                                    if (readData[0] == parameterWriteConfirmation & readData[1] == parameterWriteConfirmation)
                                    {

                                        // After a confirmed packet the address moves 56 bytes on,
                                        // and bytes 4-63 are reset to 0xFF before the next
                                        // character is placed.
                                        nextPacketAddress = nextPacketAddress + 56;

                                        writeData = BitConverter.GetBytes(nextPacketAddress);
                                        writePacket[0] = writeData[0];
                                        writePacket[1] = writeData[1];
                                        writePacket[2] = writeData[2];
                                        writePacket[3] = writeData[3];


                                        loopIndex = 0;

                                        for (int i = 4; i < 64; i++)
                                        {
                                            writePacket[i] = 0xFF;
                                        }
                                        packetCounter++;
                                        configurationSectionburnAttemptCounter = 0;
                                        break;
                                    }
                                    else if (configurationSectionburnAttemptCounter == 3) //If the attempts fail, configuration writing is unsuccessful hence breaking the loop.
                                    {
                                        return false;
                                    }
                                }
                            }
                            /*If we complete 1 sector (1K bytes) we will save the current 1K data and start collecting of new sector data. */
                            else if (nextPacketAddress + loopIndex == lastWriteAddress + parameterSectorSize)
                            {
                                // Sector-end flush: when the next byte would fall at the start of
                                // a new sector, the partial packet is sent and the next packet
                                // starts at the next sector base, so writes never cross a sector
                                // line.
                                for (int configurationSectionburnAttemptCounter = 0; configurationSectionburnAttemptCounter <= 4; configurationSectionburnAttemptCounter++)
                                {

                                    MainForm.serialPort.DiscardInBuffer();
                                    crc = GetCRC(writePacket, 60);
                                    crcBytes = BitConverter.GetBytes(crc);

                                    writePacket[60] = crcBytes[0];
                                    writePacket[61] = crcBytes[1];

                                    MainForm.serialPort.Write(writePacket, 0, 62);
                                    MainForm.serialPort.DiscardOutBuffer();
                                    System.Threading.Thread.Sleep(60);
                                    MainForm.serialPort.Read(readData, 0, 2);

                                    if (readData[0] == parameterWriteConfirmation & readData[1] == parameterWriteConfirmation)
                                    {
                                        lastWriteAddress = lastWriteAddress + parameterSectorSize;
                                        nextPacketAddress = lastWriteAddress;

                                        writeData = BitConverter.GetBytes(nextPacketAddress);
                                        writePacket[0] = writeData[0];
                                        writePacket[1] = writeData[1];
                                        writePacket[2] = writeData[2];
                                        writePacket[3] = writeData[3];


                                        loopIndex = 0;

                                        for (int i = 4; i < 64; i++)
                                        {
                                            writePacket[i] = 0xFF;
                                        }
                                        packetCounter++;
                                        configurationSectionburnAttemptCounter = 0;
                                        break;
                                    }
                                    else if (configurationSectionburnAttemptCounter == 3) //If the attempts fail, configuration writing is unsuccessful hence breaking the loop.
                                    {
                                        return false;
                                    }
                                }
                            }
                        }
                    }

                    //Save remaining data

                    for (int configurationSectionburnAttemptCounter = 0; configurationSectionburnAttemptCounter <= 4; configurationSectionburnAttemptCounter++)
                    {
                        // Trailing packet: the CRC covers the 4 address bytes plus loopIndex
                        // characters and is written right after them, with loopIndex + 6 bytes
                        // sent. For example, 40 leftover characters send 46 bytes.
                        MainForm.serialPort.DiscardInBuffer();

                        crc = GetCRC(writePacket, loopIndex + 4);
                        crcBytes = BitConverter.GetBytes(crc);

                        writePacket[loopIndex + 4] = crcBytes[0];
                        writePacket[loopIndex + 5] = crcBytes[1];


                        MainForm.serialPort.Write(writePacket, 0, loopIndex + 6);
                        MainForm.serialPort.DiscardOutBuffer();
                        System.Threading.Thread.Sleep(60);

                        MainForm.serialPort.Read(readData, 0, 2);

                        if (readData[0] == parameterWriteConfirmation & readData[1] == parameterWriteConfirmation)
                        {
                            packetCounter++;
                            configurationSectionburnAttemptCounter = 0;
                            break;
                        }
                        else if (configurationSectionburnAttemptCounter == 3) //If the attempts fail, configuration writing is unsuccessful hence breaking the loop.
                        {
                            return false;
                        }
                    }

                    //Save lastwrite address
                    writeData = BitConverter.GetBytes(InvalidAddress);
                    // The closing packet is built as in the numeric write: it is addressed to
                    // InvalidFlashAddress and carries the last CRC and the local time.
                    writePacket[0] = writeData[0];
                    writePacket[1] = writeData[1];
                    writePacket[2] = writeData[2];
                    writePacket[3] = writeData[3];

                    // crc here is the CRC of the trailing data packet just confirmed.
                    crcBytes = BitConverter.GetBytes(crc);
                    writePacket[4] = crcBytes[0];
                    writePacket[5] = crcBytes[1];
                    DateTime dt = DateTime.Now;
                    writePacket[6] = BitConverter.GetBytes(dt.Second).First();
                    writePacket[7] = BitConverter.GetBytes(dt.Minute).First();
                    writePacket[8] = BitConverter.GetBytes(dt.Hour).First();
                    writePacket[9] = BitConverter.GetBytes((int)dt.DayOfWeek).First();
                    writePacket[10] = BitConverter.GetBytes(dt.Day).First();
                    writePacket[11] = BitConverter.GetBytes(dt.Month).First();
                    writeData = BitConverter.GetBytes(dt.Year);
                    writePacket[12] = writeData[0];
                    writePacket[13] = writeData[1];


                    // The first confirmed closing packet returns true; a fourth unconfirmed reply
                    // returns false.
                    for (int configurationSectionburnAttemptCounter = 0; configurationSectionburnAttemptCounter <= 4; configurationSectionburnAttemptCounter++)
                    {
                        MainForm.serialPort.DiscardInBuffer();
                        crc = GetCRC(writePacket, 60);

                        crcBytes = BitConverter.GetBytes(crc);
                        writePacket[60] = crcBytes[0];
                        writePacket[61] = crcBytes[1];
                        MainForm.serialPort.Write(writePacket, 0, 62);
                        System.Threading.Thread.Sleep(60);
                        MainForm.serialPort.DiscardOutBuffer();

                        MainForm.serialPort.Read(readData, 0, 2);
                        if (readData[0] == parameterWriteConfirmation & readData[1] == parameterWriteConfirmation) //Confirmation received from the device.
                        {
                            configurationSectionburnAttemptCounter = 0;
                            return true;
                        }
                        else if (configurationSectionburnAttemptCounter == 3)//If the attempts fail, parameters writing is unsuccessful hence breaking the loop.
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
                ExceptionLogger.LogWrite(ex);
                return false;
            }
            return false;
        }

        /// <summary>
        /// Reads the "eventlog" data from the device.
        /// </summary>
        /// <returns>A table conatining eventlog data.</returns>
        public static DataTable ReadEventLog()
        {
            // The table is returned even when reading fails, so callers get an empty or partly
            // filled table rather than null.
            DataTable eventLogTable = new DataTable();
            eventLogTable.Columns.Add("Sr. No.");
            eventLogTable.Columns.Add("Description");
            eventLogTable.Columns.Add("Event Type");
            eventLogTable.Columns.Add("Date & Time");
            eventLogTable.Columns.Add("Engine Run Hours");
            try
            {
                int latestEventId = 0;
                int startAddress = Convert.ToInt32(DeviceMapModel.EventLogStartAddress, 16);
                int numberOfEvents = Convert.ToInt32(DeviceMapModel.EventLogNumberOfEvents);
                int eventLength = Convert.ToInt32(DeviceMapModel.EventLogLengthPerEvent);
                // The byte offset of the final slot; for example, 50 events of 16 bytes give 16 *
                // 49 = 784.
                int lastEventOffset = eventLength * (numberOfEvents - 1);

                // Data arrives in 60-byte payloads, so the packet count is rounded up and the
                // buffer is sized to whole packets. Example: 50 events of 16 bytes are 800 bytes;
                // 800 / 60 = 13.33 rounds up to 14 packets and an 840-byte buffer.
                int noOfPackets = Convert.ToInt32(Math.Ceiling((numberOfEvents * eventLength) / 60.0));
                int totalBytesToRead = 60 * noOfPackets;

                List<EventLogDetails> eventList = new List<EventLogDetails>(numberOfEvents);
                byte[] readData = new byte[7];
                byte[] readPacket = new byte[64];
                byte[] crcBytes = new byte[4];

                byte[] bytesArray = new byte[totalBytesToRead];

                // ReadPacketData fills bytesArray from offset 0 and also returns the device's
                // latest event id through latestEventId; on failure no rows are added.
                if (ReadPacketData(startAddress, noOfPackets, 0, ref bytesArray, ref latestEventId))
                {
                    // Parsing skips slots whose first byte is 255, so eventList can hold fewer
                    // entries than numberOfEvents. Its indexes count filled slots only.
                    ParseEventLogData(ref bytesArray, ref eventList, lastEventOffset);

                    int counter = 0;
                    if (latestEventId == 1)  //If latest eventid is equal to 1 which means the latest event is stored at 0th.
                    {
                        // Start index trace: a latestEventId of 1 gives 0, and any other value n
                        // gives n - 2; for example, 5 gives 3.
                        counter = latestEventId - 1;
                    }
                    else
                    {
                        counter = latestEventId - 2;
                    }

                    // Rows are produced by walking counter backwards and wrapping from 0 to the
                    // last entry, so each entry appears once. With 10 entries starting at 3 the
                    // order is 3, 2, 1, 0, 9, 8, 7, 6, 5, 4, numbered 1 to 10 in the first column.
                    for (int i = 0; i < eventList.Count; i++)
                    {
                        // EventId and EventType are used as positions in MasterData's description
                        // and action lists. The run-time field is treated as minutes and shown as
                        // hours and minutes, so 135 becomes "2  hrs 15 min".
                        eventLogTable.Rows.Add((i + 1).ToString(), MasterData.EventDescription.ElementAt(eventList[counter].EventId), MasterData.EventLogActions.ElementAt(eventList[counter].EventType), eventList[counter].EventTime.ToString(), ((eventList[counter].EngineRunHours) / 60).ToString() + "  hrs " + ((eventList[counter].EngineRunHours) % 60).ToString() + " min");

                        if (counter == 0)
                        {
                            counter = eventList.Count - 1;
                        }
                        else
                        {
                            counter--;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // Any exception, including an index outside MasterData or eventList, is logged,
                // and the rows added so far are returned.
                ExceptionLogger.LogWrite(ex);
            }
            return eventLogTable;
        }

        /// <summary>
        /// Reads packet information from the device.
        /// </summary>
        /// <param name="startAddress">The starting address of the packet.</param>
        /// <param name="numberOfPackets">Total numbers of packets to be read from the device.</param>
        /// <param name="startIndex">Index of array from where the data from the packet is to be stored.</param>
        /// <param name="CompleteBytesArray">Array to store the packet data.</param>
        /// <param name="latestEventId">Latest eventid from the event log block.</param>
        /// <returns>Bool</returns>
        private static bool ReadPacketData(int startAddress, int numberOfPackets, int startIndex, ref byte[] CompleteBytesArray, ref int latestEventId)
        {
            // Exchange order: a 0x00 0x0C request, then a start reply with 0x0F 0x0F and the
            // latest event id in byte 3. Next comes a 0x0F 0x0F request carrying the start
            // address, then one 62-byte packet per acknowledgement, and finally 0x00 0x00 to end
            // the exchange.
            byte[] dataRequestPacket = new byte[9];
            byte[] startPacket = new byte[7];
            byte[] readpacket = new byte[64];
            byte[] writeData = new byte[4];
            dataRequestPacket[0] = 0x00; //Device to host data request packet *(0x00,0x0C)
            dataRequestPacket[1] = 0x0C;
            try
            {
                // Unread input is dropped before each write so the reply is not mixed with bytes
                // left from earlier exchanges.
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(dataRequestPacket, 0, 7);
                MainForm.serialPort.DiscardOutBuffer();
                System.Threading.Thread.Sleep(50);
                MainForm.serialPort.Read(startPacket, 0, 7);

                if (startPacket[0] == 0x0F && startPacket[1] == 0x0F)
                {
                    // The id is a single byte, so it ranges from 0 to 255.
                    latestEventId = startPacket[3];
                }
                else
                {
                    return false;
                }

                // The same buffer is reused. Bytes 2-5 now hold startAddress and stay there in
                // every later acknowledgement, since only bytes 0 and 1 are rewritten, and 7 bytes
                // are sent each time.
                dataRequestPacket[0] = 0x0F; //Packet Type = 15 (Host response packet) 
                dataRequestPacket[1] = 0x0F; // Packet Sub-type = 15

                writeData = BitConverter.GetBytes(startAddress);
                Array.Copy(writeData, 0, dataRequestPacket, 2, writeData.Length);

                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(dataRequestPacket, 0, 7);


                // Each packet's 60 payload bytes start at offset 0, with no address prefix, and
                // the CRC at bytes 60-61 covers them.
                for (int loopIndex = 0; loopIndex < numberOfPackets; loopIndex++)
                {
                    MainForm.serialPort.DiscardOutBuffer();

                    System.Threading.Thread.Sleep(50);
                    MainForm.serialPort.Read(readpacket, 0, 62);
                    ushort crc = GetCRC(readpacket, 60);
                    ushort expectedCrc = BitConverter.ToUInt16(readpacket, 60);
                    // A packet whose CRC does not match is not stored or retried, and startIndex
                    // stays where it was. Later packets therefore land earlier in the array, the
                    // end of the array stays zero, and the method still returns true.
                    if (crc == expectedCrc)
                    {
                        Array.Copy(readpacket, 0, CompleteBytesArray, startIndex, 60);
                        startIndex = startIndex + 60;
                    }

                    // Sending this acknowledgement asks the device for the next packet; one is
                    // also sent after the last packet before the closing pair.
                    dataRequestPacket[0] = 0x0F;
                    dataRequestPacket[1] = 0x0F;

                    MainForm.serialPort.DiscardInBuffer();
                    MainForm.serialPort.Write(dataRequestPacket, 0, 7);
                }


                // The closing 0x00 0x00 is only 2 bytes long; its 2-byte reply is read but not
                // checked.
                dataRequestPacket[0] = 0x00; //Packet Type = 0
                dataRequestPacket[1] = 0x00; // Packet Sub-type = 0

                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(dataRequestPacket, 0, 2);
                MainForm.serialPort.DiscardOutBuffer();
                System.Threading.Thread.Sleep(50);
                MainForm.serialPort.Read(startPacket, 0, 2);
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                return false;
            }
            return true;
        }

        /// <summary>
        /// Parses the Eventlog data from the device.
        /// </summary>
        /// <param name="CompleteBytesArray">A byte array containing event log data.</param>
        /// <param name="eventList">Return parameter held the event log details parsed.</param>
        /// <param name="lastEventOffset">Offset of the first byte of the last event to parse.</param>
        private static void ParseEventLogData(ref byte[] CompleteBytesArray, ref List<EventLogDetails> eventList, int lastEventOffset)
        {
            // Each slot is 16 bytes: event id in byte 0 (255 marks an empty slot), type in byte 1,
            // a 16-bit load in bytes 2-3, run time in bytes 4-7 and a seconds count in bytes 8-11.
            // Bytes 12-15 are not read.
            int iDay = 0; int iYear = 0; int iHour = 0; int iMins = 0; int iSecs = 0; int iDate = 0; int iMonth = 0;
            int yearCounter = 0;
            int month = 0;
            // Index 0 is a placeholder so that DaysInMonth[m] is month m. February stays 28 here
            // because the leap day is handled before the month search.
            int[] DaysInMonth = new int[13] { 0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31 };  // Number of days in regular years.

            // The step is 16 bytes per slot (15 plus the trailing i++), whatever
            // EventLogLengthPerEvent is; the last slot read starts at lastEventOffset.
            for (int i = 0; i <= lastEventOffset; i = i + 15, i++)
            {
                // Time-of-day trace: 34,563,723 seconds give 400 days with 3,723 seconds left
                // over, which is 1 hour, 2 minutes and 3 seconds.
                int totalSeconds = BitConverter.ToInt32(CompleteBytesArray, i + 8);

                iDate = totalSeconds / (60 * 60 * 24);                       //Calculate number of days since 1 Jan 2000
                int Rem_Sec = totalSeconds % (60 * 60 * 24);                 // Calculate Seconds percent day
                iHour = Rem_Sec / (60 * 60);                                 // Calculate Hours
                Rem_Sec %= 60 * 60;                                          // Calculate remainder of seconds after calculating hours 
                iMins = Rem_Sec / 60;                                         // Calculate Minutes
                iSecs = Rem_Sec % 60;                                         // Calculate Second's
                // Each 1461-day block is one whole four-year cycle, so iYear rises by 4 per block.
                // Day 1520 gives 2004 with 59 days left, which is the special case below.
                iYear = 4 * (iDate / 1461) + 2000;   //1461 is the number of days in 4 yrs i.e. 4*365 + 1 (leap year).                        
                // Rounds off to the start of the 4 year cycle, whose first year is a leap year.
                iDate %= 1461;         //Calculating the remaining 0-3 yrs

                if (iDate == (31 + 28))    // Special case for the leap yr: daycount 31+28 is 29 Feb
                {
                    // With 1 January counted as day 0, day 59 of a cycle is 29 February of the
                    // cycle's first year.
                    iMonth = 2;
                    iDay = 29;
                }
                else
                {
                    // Continuing the trace, day 400 becomes 399 once the leap day is removed. 399
                    // / 365 gives 1 year on, so iYear is 2001 with 34 days left; January's 31
                    // leaves 3, which is under February's 28, so iMonth is 2 and iDay is 4.
                    if (iDate > (31 + 28)) // beyond 29 Feb the leap day is taken out of the day count.
                        iDate -= 1;

                    yearCounter = iDate / 365;
                    iYear += yearCounter;
                    iDate -= yearCounter * 365;
                    yearCounter = 1;

                    for (; yearCounter <= 12; yearCounter++)   //finding the month
                    {
                        if (iDate < DaysInMonth[yearCounter])
                        {
                            month = yearCounter;
                            break;
                        }
                        iDate -= DaysInMonth[yearCounter];      // Decreasing the remaining number of days from respective day count.
                    }

                    // The month search counts days from 0, so one is added to get the day of the
                    // month.
                    iDay = iDate + 1;   // Getting the date from remaining day count 
                    iMonth = month;
                }

                // The date is worked out for every slot, but a DateTime is built only for filled
                // slots, so an empty slot's 0xFF bytes never reach the DateTime constructor.
                if (CompleteBytesArray[i] != 255)
                {
                    // Fields are read in BitConverter's byte order. Load is kept on the details
                    // object but has no column in ReadEventLog's table.
                    eventList.Add(new EventLogDetails()
                    {
                        EventId = CompleteBytesArray[i],
                        EventType = CompleteBytesArray[i + 1],
                        Load = BitConverter.ToInt16(CompleteBytesArray, i + 2),
                        EventTime = new DateTime(iYear, iMonth, iDay, iHour, iMins, iSecs),
                        EngineRunHours = BitConverter.ToInt32(CompleteBytesArray, i + 4)
                    });
                }
            }
        }

        /// <summary>
        /// Reads integer parameters into deviceParameters until GUIIntegerParamsPerProfile values
        /// are stored, requesting one 62-byte packet per pass. It returns false on a rejected start
        /// reply, on four bad CRCs in a row or on an exception; the list may then be partial.
        /// </summary>
        public static bool ReadNumericParametersFromDevice(out List<int> deviceParameters)
        {
            int loopCounter = 0;
            byte[] dataRequestPacket = new byte[9];
            byte[] writeData = new byte[4];
            byte[] startPacket = new byte[7];
            byte[] readpacket = new byte[64];

            int integerParameterStartAddress = Convert.ToInt32(DeviceMapModel.IntegerParamsStartAddress, 16);
            ushort parameterValue = 0x0000;
            ushort expectedCrc = 0x0000;
            int numericParameterPerProfile = Convert.ToInt32(DeviceMapModel.GUIIntegerParamsPerProfile);
            int parameterOperationConfirmation = 0x0F;

            deviceParameters = new List<int>();

            progressBar = new ProgressBar();

            progressBar.ProgressBarValue = 0;

            dataRequestPacket[0] = 0x00; //Packet Type = 0
            dataRequestPacket[1] = 0x03; //Packet Sub-type = 3
            // The request address is the one WriteNumericParametersToDevice computes for
            // profileNumber 10, at two bytes per parameter. For example, start 4096 and 100
            // parameters per profile give 4096 + 2000 = 6096.
            writeData = BitConverter.GetBytes(integerParameterStartAddress + (10 * numericParameterPerProfile) * 2);
            Array.Copy(writeData, 0, dataRequestPacket, 2, 4);

            try
            {
                MainForm.serialPort.DiscardInBuffer();
                System.Threading.Thread.Sleep(60);
                MainForm.serialPort.Write(dataRequestPacket, 0, 7);
                // DTR is set after the request is written and is left on when the method returns.
                MainForm.serialPort.DtrEnable = true;
                MainForm.serialPort.DiscardOutBuffer();
                System.Threading.Thread.Sleep(60);
                MainForm.serialPort.Read(startPacket, 0, 7);

                if (startPacket[0] == parameterOperationConfirmation & startPacket[1] == parameterOperationConfirmation)
                {

                    progressBar.Show();

                    // loopCounter counts values stored so far; each pass asks for one more packet
                    // with a 2-byte 0x0F 0x0F.
                    while (loopCounter < numericParameterPerProfile)
                    {
                        Array.Clear(dataRequestPacket, 0, 7);
                        dataRequestPacket[0] = 0x0F; //Host response packet
                        dataRequestPacket[1] = 0x0F; // Packet Sub-type = 15

                        MainForm.serialPort.DiscardInBuffer();
                        MainForm.serialPort.Write(dataRequestPacket, 0, 2);

                        // Retry loop: a bad CRC sends 0x0F 0x00 and reads again, and the fourth
                        // bad read returns false.
                        for (int loopIndex = 0; loopIndex <= 4; loopIndex++)
                        {
                            MainForm.serialPort.DiscardOutBuffer();
                            System.Threading.Thread.Sleep(60);
                            MainForm.serialPort.Read(readpacket, 0, 62);
                            ushort crc1 = GetCRC(readpacket, 60);
                            expectedCrc = BitConverter.ToUInt16(readpacket, 60);

                            if (crc1 == expectedCrc) //The CRC of the packet received is equal to the one calculated by the software.
                            {
                                // A good packet holds 30 values at even offsets 0-58, read as
                                // unsigned 16-bit numbers from 0 to 65535. Reading stops at the
                                // first 0xFFFF or once the profile count is reached, and the rest
                                // of that packet is dropped.
                                for (int aPayLoadByteCounter = 0; aPayLoadByteCounter <= 58; aPayLoadByteCounter += 2)
                                {
                                    parameterValue = BitConverter.ToUInt16(readpacket, aPayLoadByteCounter);

                                    if (loopCounter >= numericParameterPerProfile || parameterValue == 0xFFFF)
                                    {
                                        break;
                                    }

                                    deviceParameters.Add(parameterValue);

                                    loopCounter++;
                                    if (loopCounter > numericParameterPerProfile)
                                    {
                                        break;
                                    }

                                }
                                // Leaves the retry loop after one good packet, however many values
                                // it gave.
                                break;
                            }
                            else
                            {
                                if (loopIndex == 3) //If the attempts fail, end the reading.
                                {
                                    return false;
                                }
                                //Retry by sending the request packet again. 
                                Array.Clear(dataRequestPacket, 0, 7);
                                dataRequestPacket[0] = 0x0F; //Host response packet
                                dataRequestPacket[1] = 0x00; // Packet Sub-type = 0
                                MainForm.serialPort.DiscardInBuffer();
                                MainForm.serialPort.Write(dataRequestPacket, 0, 2);
                            }
                        }
                        // Progress is values read over the profile count; for example, 60 of 100
                        // gives 60.
                        progressBar.ProgressBarValue = Convert.ToInt32((float)loopCounter / numericParameterPerProfile * 100);
                    }

                    // The closing 0x00 0x00 goes out from the buffer cleared earlier; its 2-byte
                    // reply is read but not checked.
                    dataRequestPacket[0] = 0x00; //Packet Type = 0
                    dataRequestPacket[1] = 0x00; // Packet Sub-type = 0

                    MainForm.serialPort.DiscardInBuffer();
                    MainForm.serialPort.Write(dataRequestPacket, 0, 2);
                    MainForm.serialPort.DiscardOutBuffer();
                    MainForm.serialPort.Read(startPacket, 0, 2);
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
            return true;
        }

        /// <summary>
        /// Reads the profile's string area and splits it into strings of
        /// AuxStringParamLengthPerString characters. It returns false on a rejected start reply, on
        /// four bad CRCs in a row or on an exception.
        /// </summary>
        public static bool ReadStringParametersFromDevice(out List<string> deviceParameters)
        {
            int stringParameterStartAddress = Convert.ToInt32(DeviceMapModel.AuxStringParamsStartAddress, 16);
            int numberOfStringsPerProfile = Convert.ToInt32(DeviceMapModel.AuxStringsPerProfile);
            int stringParameterLengthPerString = Convert.ToInt32(DeviceMapModel.AuxStringParamLengthPerString);


            byte[] dataRequestPacket = new byte[9];
            byte[] writeData = new byte[4];
            byte[] startPacket = new byte[7];
            byte[] readPacket = new byte[64];

            ushort deviceCRC = 0x0000;
            StringBuilder aStringParameter = new StringBuilder();

            int parameterOperationConfirmation = 0x0F;

            deviceParameters = new List<string>();

            int currentCharacterCount = 0;
            dataRequestPacket[0] = 0x00; //Packet Type = 0
            dataRequestPacket[1] = 0x03; //Packet Sub-type = 3
            // The request address matches the string write's address for profileNumber 10; 8
            // strings of 20 characters put it 1600 bytes past the start.
            writeData = BitConverter.GetBytes(stringParameterStartAddress + (10 * numberOfStringsPerProfile * stringParameterLengthPerString));
            Array.Copy(writeData, 0, dataRequestPacket, 2, 4);

            try
            {
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(dataRequestPacket, 0, 7);
                System.Threading.Thread.Sleep(60);
                MainForm.serialPort.Read(startPacket, 0, 7);

                if (startPacket[0] == parameterOperationConfirmation & startPacket[1] == parameterOperationConfirmation)
                {
                    // Runs until every byte of the string area has been taken, up to 60 per good
                    // packet: 160 bytes need three packets yielding 60, 60 and 40. The
                    // StringBuilder persists across packets, so a string split between two packets
                    // is joined.
                    while (currentCharacterCount < numberOfStringsPerProfile * stringParameterLengthPerString)
                    {

                        Array.Clear(dataRequestPacket, 0, 7);
                        dataRequestPacket[0] = 0xF; //Host response packet
                        dataRequestPacket[1] = 0xF; // Packet Sub-type = 15

                        MainForm.serialPort.DiscardInBuffer();
                        MainForm.serialPort.Write(dataRequestPacket, 0, 2);

                        // A bad CRC resends the request and reads again. Reading gives up after
                        // the fourth bad CRC in a row.
                        for (int loopIndex = 0; loopIndex <= 4; loopIndex++)
                        {
                            MainForm.serialPort.DiscardOutBuffer();
                            System.Threading.Thread.Sleep(60);
                            MainForm.serialPort.Read(readPacket, 0, 62);

                            ushort crc1 = GetCRC(readPacket, 60);
                            deviceCRC = BitConverter.ToUInt16(readPacket, 60);

                            if (crc1 == deviceCRC) //The CRC of the packet received is equal to the one calculated by the software.
                            {
                                // Characters are regrouped into fixed-length strings. A string is
                                // added once it is complete, and bytes beyond the profile's
                                // string area are ignored.
                                for (int aPayLoadByteCounter = 0; aPayLoadByteCounter <= 59 && currentCharacterCount < numberOfStringsPerProfile * stringParameterLengthPerString; aPayLoadByteCounter++)
                                {
                                    // Convert.ToChar on a byte gives the char with the same code,
                                    // 0-255. Padding bytes such as trailing spaces stay in the
                                    // string.
                                    aStringParameter.Append(Convert.ToChar(readPacket[aPayLoadByteCounter]));
                                    currentCharacterCount++;
                                    if (aStringParameter.Length == stringParameterLengthPerString)
                                    {
                                        deviceParameters.Add(aStringParameter.ToString());
                                        aStringParameter.Clear();
                                    }
                                }
                                break;
                            }
                            else
                            {
                                if (loopIndex == 3) //If the attempts fail, end the reading.
                                {
                                    return false;
                                }

                                Array.Clear(dataRequestPacket, 0, 7);
                                dataRequestPacket[0] = 0xF; //Host response packet
                                dataRequestPacket[1] = 0x00; // Packet Sub-type = 0

                                MainForm.serialPort.DiscardInBuffer();
                                MainForm.serialPort.Write(dataRequestPacket, 0, 2);
                            }
                        }
                    }
                    dataRequestPacket[0] = 0x00; //Packet Type = 0
                    dataRequestPacket[1] = 0x00; // Packet Sub-type = 0
                }
                else
                {
                    return false;
                }

                // This closing exchange runs only after the start reply was accepted.
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(dataRequestPacket, 0, 2);
                MainForm.serialPort.DiscardOutBuffer();
                System.Threading.Thread.Sleep(50);
                MainForm.serialPort.Read(startPacket, 0, 2);
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                return false;
            }
            return true;
        }

        /// <summary>
        /// Writes date and time to device.
        /// </summary>
        /// <returns></returns>
        public static bool UpdateDateTime()
        {
            // Sends the host's local time as a 0x00 0x06 request followed by one 62-byte packet.
            // Bytes 0-7 hold second, minute, hour, weekday, day, month and a two-byte year, bytes
            // 8-59 stay zero and bytes 60-61 hold the CRC.
            byte[] dataRequestPacket = new byte[10];
            byte[] startPacket = new byte[8];
            byte[] writePacket = new byte[65];
            byte[] newPacket = new byte[65];
            byte[] crc = new byte[3];
            int parameterOperationConfirmation = 0x0F;
            DateTime dt = new DateTime();
            byte[] data = new byte[3];

            // Clearing cached culture data also refreshes cached time-zone information, so
            // DateTime.Now below reflects the current system settings.
            System.Globalization.CultureInfo.CurrentCulture.ClearCachedData();

            dataRequestPacket[0] = 0x00; //Packet Type = 0
            dataRequestPacket[1] = 0x06; //Packet Sub-type = 6
            try
            {
                MainForm.serialPort.DiscardInBuffer();
                // Only 7 of the 10 header bytes are sent, and bytes 2-6 are zero because this
                // request needs no address.
                MainForm.serialPort.Write(dataRequestPacket, 0, 7);
                System.Threading.Thread.Sleep(50);
                MainForm.serialPort.Read(startPacket, 0, 7);

                if (startPacket[0] == parameterOperationConfirmation & startPacket[1] == parameterOperationConfirmation)
                {
                    dt = DateTime.Now;

                    // DayOfWeek counts Sunday as 0 through Saturday as 6.
                    int weekDay = Convert.ToInt16(dt.DayOfWeek);

                    // Each field keeps only the first byte of GetBytes, the low byte on a
                    // little-endian machine. Every field fits in one byte except the year, which
                    // takes two.
                    writePacket[0] = BitConverter.GetBytes(dt.Second).First();
                    writePacket[1] = BitConverter.GetBytes(dt.Minute).First();
                    writePacket[2] = BitConverter.GetBytes(dt.Hour).First();
                    writePacket[3] = BitConverter.GetBytes(weekDay).First();
                    writePacket[4] = BitConverter.GetBytes(dt.Day).First();
                    writePacket[5] = BitConverter.GetBytes(dt.Month).First();
                    data = BitConverter.GetBytes(dt.Year);
                    writePacket[6] = data[0];
                    writePacket[7] = data[1];
                }
                else
                {
                    return false;
                }

                // Unlike the parameter writes, this packet has no address prefix and the time
                // fields start at offset 0. The first 0x0F 0x0F reply returns true, and the fourth
                // unconfirmed reply returns false.
                for (int loopIndex = 0; loopIndex <= 4; loopIndex++)
                {
                    MainForm.serialPort.DiscardInBuffer();

                    crc = BitConverter.GetBytes(GetCRC(writePacket, 60));

                    writePacket[60] = crc[0];
                    writePacket[61] = crc[1];

                    MainForm.serialPort.Write(writePacket, 0, 62);
                    MainForm.serialPort.DiscardOutBuffer();
                    System.Threading.Thread.Sleep(60);
                    MainForm.serialPort.Read(startPacket, 0, 2);

                    if (startPacket[0] == parameterOperationConfirmation & startPacket[1] == parameterOperationConfirmation)
                    {
                        loopIndex = 0;
                        return true;
                    }
                    else if (loopIndex == 3)
                    {
                        return false;
                    }
                }
            }
            catch (Exception ex)
            {
                // Exceptions are logged and reported as false.
                ExceptionLogger.LogWrite(ex);
                return false;
            }
            return true;
        }

        /// <summary>
        /// Get the CRC of the buffer
        /// </summary>
        /// <param name="buf">Byte array val</param>
        /// <param name="lbuf">Length</param>
        /// <returns>Returns CRC</returns>
        public static ushort GetCRC(byte[] buf, int lbuf)
        {
            // Bit-by-bit reflected CRC-16 over the first lbuf bytes, starting from 0 and using
            // mask 0xA001: each byte is XORed into the low byte, followed by eight right shifts.
            // An lbuf of 0 returns 0. Callers store the result low byte first via BitConverter.
            ushort crc = 0;
            int i = 0;

            for (int j = 0; (j <= (lbuf - 1)); j++)
            {
                crc = Convert.ToUInt16(crc ^ buf[j]);
                for (int i1 = 0; (i1 <= 7); i1++)
                {
                    // -(crc & 1) is -1, with all bits set, when the low bit is 1 and 0 otherwise,
                    // so masking it with 0xA001 yields the XOR term without a branch.
                    i = -(crc & 1);
                    i = 0xA001 & i;
                    // crc >> 1 is at most 0x7FFF, and XOR with 0xA001 stays at or below 0xFFFF, so
                    // Convert.ToUInt16 never overflows here.
                    crc = Convert.ToUInt16((crc >> 1) ^ i);
                }
            }

            return crc;
        }

        /// <summary>
        /// Turns a configuration object into a summary table and, when isNumeric is true, also into
        /// the integer and string lists the two write methods take. When isNumeric is false both
        /// lists stay empty.
        /// </summary>
        public static DataTable CreateDataTable(object obj, bool isNumeric, out List<int> integerParameterArray, out List<string> stringParameterArray)
        {
            DataTable configurationSummaryTable = new DataTable();

            // Parameter set "81" gets a fixed table name; any other set is named "ParameterSet_"
            // plus its value.
            if(DeviceMapModel.ParameterSet=="81")
            {
                configurationSummaryTable.TableName = "ParameterSet_AT1000_R1";
            }
            else
            {
                configurationSummaryTable.TableName = "ParameterSet_"+DeviceMapModel.ParameterSet;
            }
            
            configurationSummaryTable.Columns.Add("Level 0");
            configurationSummaryTable.Columns.Add("Level 1");
            configurationSummaryTable.Columns.Add("Level 2");
            configurationSummaryTable.Columns.Add("Value");

            // String rows are collected apart so they can be appended after all integer rows and a
            // delimiter row.
            DataTable stringTable = new DataTable();
            stringTable.Columns.Add("Level 0");
            stringTable.Columns.Add("Level 1");
            stringTable.Columns.Add("Level 2");
            stringTable.Columns.Add("Value");

            integerParameterArray = new List<int>();
            stringParameterArray = new List<string>();

            //Get the properties of the object(class)
            List<System.Reflection.PropertyInfo> properties = obj.GetType().GetProperties().ToList();

            // For set "81" the property TimerNeutralPositionWaitDelay is left out of both the
            // table and the lists. The filter applies only to properties directly on obj.
            if(DeviceMapModel.ParameterSet=="81")
            {
                properties = obj.GetType().GetProperties().Where(a => a.Name != "TimerNeutralPositionWaitDelay").ToList();
            }

            //For every property in the object
            foreach (System.Reflection.PropertyInfo property in properties)
            {
                // Properties are visited in the order GetProperties returns them, and that order
                // sets both the row order and the order of values sent to the device.
                GetValueOfProperties(property, obj, isNumeric, configurationSummaryTable, stringTable, ref integerParameterArray, ref stringParameterArray);
            }
            if (isNumeric)
            {
                // The delimiter row separates integer rows from string rows. With no primary keys
                // on either table, Merge appends stringTable's rows after it.
                configurationSummaryTable.Rows.Add(new object[] { "", "", "Delimiter", "|END|" });
                configurationSummaryTable.Merge(stringTable);
            }
            return configurationSummaryTable;
        }

        /// <summary>
        /// Recursive step of CreateDataTable: a PropertyModel becomes one row, one of the listed
        /// module types is descended into, and a value of any other type is skipped.
        /// </summary>
        private static void GetValueOfProperties(System.Reflection.PropertyInfo property, object obj, bool isNumeric, DataTable configurationSummaryTable, DataTable stringTable, ref List<int> integerParameterArray, ref List<string> stringParameterArray)
        {
            // value must not be null, since GetType is called on it next.
            object value = property.GetValue(obj, null);
            System.Reflection.PropertyInfo[] properties = value.GetType().GetProperties();


            //if the property is of our model type PropertyModel
            if (value.GetType() == typeof(PropertyModel))
            {
                PropertyModel propModelValue = (PropertyModel)value;

                if (isNumeric)
                {
                    if (propModelValue.IsString)
                    {
                        stringTable.Rows.Add(new object[] { propModelValue.PropertyType, propModelValue.PropertyCategory, propModelValue.PropertyDisplayName, propModelValue.PropertyDisplayValue });
                        // Strings shorter than 20 characters are padded with spaces to 20, while
                        // longer ones are kept whole. "Main" becomes "Main" plus 16 spaces, and a
                        // 25-character string stays 25.
                        stringParameterArray.Add(propModelValue.PropertyDisplayValue.Length < 20 ? propModelValue.PropertyDisplayValue.PadRight(20) : propModelValue.PropertyDisplayValue);
                    }
                    else
                    {
                        configurationSummaryTable.Rows.Add(new object[] { propModelValue.PropertyType, propModelValue.PropertyCategory, propModelValue.PropertyDisplayName, propModelValue.PropertyValue });
                        // Integer values are added in visit order; the numeric write later stores
                        // each one as two bytes.
                        integerParameterArray.Add(propModelValue.PropertyValue);
                    }
                }
                else
                {
                    // In display mode every PropertyModel, string or not, goes into the main table
                    // with its display value, and the lists are left untouched.
                    configurationSummaryTable.Rows.Add(new object[] { propModelValue.PropertyType, propModelValue.PropertyCategory, propModelValue.PropertyDisplayName, propModelValue.PropertyDisplayValue });
                }


            }
            else if (value.GetType() == typeof(DigitalInputModel) || value.GetType() == typeof(ModuleModel) || value.GetType() == typeof(AnalogInputModel) || value.GetType() == typeof(AutoExerciseEventModel) || value.GetType() == typeof(BatteryMonitoringModel) || value.GetType() == typeof(LoadMonitoringModel) || value.GetType() == typeof(OutputModel) || value.GetType() == typeof(S1Model) || value.GetType() == typeof(S2Model) || value.GetType() == typeof(TimerModel) || value.GetType() == typeof(ShelterTemperatureModel))  //else if it is any customized module type.
            {
                // Matching is on the exact runtime type, so a subclass of these models is skipped.
                // The nested object's properties are walked with the same tables and lists, which
                // keeps one shared order.
                foreach (System.Reflection.PropertyInfo currentProperty in properties)
                {
                    GetValueOfProperties(currentProperty, value, isNumeric, configurationSummaryTable, stringTable, ref integerParameterArray, ref stringParameterArray);

                }
            }
        }

        #endregion
    }
}
