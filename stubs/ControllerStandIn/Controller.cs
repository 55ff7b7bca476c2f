// Part of the controller stand-in: the controller's side of the serial protocol that the four parts
// speak, worked out from their own code. Requests are "00 <command> <4-byte address LE>", the
// acknowledgement is "0F 0F", data travels in 62-byte frames whose last two bytes are a CRC-16
// (polynomial 0xA001, start 0) of the bytes before them. Flash is a sparse image that reads back
// what was written (0xFF where nothing was).
using System;
using System.Collections.Generic;
using System.Linq;

namespace ControllerStandIn
{
    internal sealed class Controller
    {
        private enum Session { None, Read, Write, FactoryWrite, Clock }

        private readonly Options options;
        /// <summary>
        /// Flash starts blank here, so every byte that nothing has written reads 0xFF. The
        /// controller's flash holds its firmware and configuration from the start.
        /// </summary>
        private readonly Dictionary<uint, byte[]> pages = new Dictionary<uint, byte[]>();
        private readonly byte[] firmwareStamp = Erased(10);   // checksum, then sec min hour dow day month year16
        private readonly byte[] configurationStamp = Erased(10);
        private Session session;
        private byte sessionCommand;
        private uint pointer;            // next flash address of a read or factory-profile write
        private bool addressPending;     // an event-log read takes its address from the first "0F 0F"
        private byte[] lastPacket;
        private TimeSpan clockOffset;
        private int eventCount;

        public Controller(Options options)
        {
            this.options = options;
            LoadEvents();
        }

        /// <summary>The controller's clock, as last set by a program.</summary>
        public DateTime Clock { get { return DateTime.Now + clockOffset; } }

        /// <summary>Answers one message from the program; null when the controller stays silent.</summary>
        public byte[] Answer(byte[] m, out string what)
        {
            if (m.Length >= 1 && m[0] == 0x02 && (m.Length == 1 || m.Length == 2))
            {
                what = "poll";
                return new byte[] { 0xEF };
            }
            if ((session == Session.Write || session == Session.FactoryWrite || session == Session.Clock) && m.Length >= 6)
            {
                if (CrcOk(m)) return Frame(m, out what);
                if (m[0] != 0x00 || m.Length != 7 && m.Length != 6)
                {
                    what = "frame with a bad CRC";
                    return new byte[] { 0x0F, 0x00 };
                }
            }
            if (m.Length >= 2 && m[0] == 0x0F && (m[1] == 0x0F || m[1] == 0x00))
            {
                if (session != Session.Read)
                {
                    what = "packet request outside a read";
                    return null;
                }
                if (m[1] == 0x00 && lastPacket != null)
                {
                    what = "resend";
                    return lastPacket;
                }
                if (addressPending && m.Length >= 6) pointer = BitConverter.ToUInt32(m, 2);
                addressPending = false;
                what = string.Format("packet at 0x{0:X}", pointer);
                lastPacket = WithCrc(ReadFlash(pointer, 60), 62);
                pointer += 60;
                return lastPacket;
            }
            if (m.Length >= 2 && m[0] == 0x00) return Command(m[1], m.Length >= 6 ? BitConverter.ToUInt32(m, 2) : 0, out what);
            what = "unknown message";
            return null;
        }

        private byte[] Command(byte command, uint address, out string what)
        {
            session = Session.None;
            lastPacket = null;
            switch (command)
            {
                case 0x00:
                    what = "end of transfer";
                    return Ack(2);
                case 0x01:
                    what = "connect";
                    var connect = new byte[62];
                    connect[0] = connect[1] = 0x0F;
                    connect[2] = (byte)options.ActiveProfile;
                    connect[3] = (byte)options.Bootloader;
                    connect[4] = (byte)options.BootloaderDifference;
                    return WithCrc(connect, 62);
                case 0x02:
                    what = "disconnect";
                    return Ack(7);
                case 0x03:
                    what = string.Format("read from 0x{0:X}", address);
                    StartRead(address, false);
                    return Ack(7);
                case 0x04:
                case 0x05:
                    what = string.Format(command == 4 ? "write from 0x{0:X}" : "firmware from 0x{0:X}", address);
                    session = Session.Write;
                    sessionCommand = command;
                    return Ack(7);
                case 0x06:
                    what = "set clock";
                    session = Session.Clock;
                    return Ack(7);
                case 0x0A:
                    what = "device information";
                    return DeviceInformation();
                case 0x0C:
                    what = string.Format("event log ({0} records)", eventCount);
                    StartRead(0, true);
                    var ack = Ack(7);
                    ack[2] = (byte)(options.EventAddress == 0x14000028 ? 0 : 1);   // log format: 0 internal EEPROM, 1 external
                    ack[3] = LatestEventId;
                    return ack;
                case 0x0E:
                    what = "PLM and CFGC information";
                    return PlmInformation();
                case 0x10:
                    what = string.Format("set address 0x{0:X}", address);
                    StartRead(address + 58, false);
                    return WithHeader(address);
                case 0x11:
                    // Only the session and the last packet are dropped here. Flash, clock and port
                    // stay as they were and nothing restarts, unlike the controller, which
                    // restarts on reset.
                    what = "reset";
                    return null;
                case 0x12:
                    what = string.Format("read 60 bytes at 0x{0:X}", address);
                    return WithCrc(ReadFlash(address, 60), 62);
                case 0x13:
                    what = string.Format("read 58 bytes at 0x{0:X}", address);
                    return WithHeader(address);
                case 0x16:
                    what = string.Format("factory profile from 0x{0:X}", address);
                    session = Session.FactoryWrite;
                    pointer = address;
                    return Ack(7);
                default:
                    what = string.Format("unknown command 0x{0:X2}", command);
                    return null;
            }
        }

        /// <summary>A data frame of a write, firmware, factory-profile or clock session.</summary>
        private byte[] Frame(byte[] m, out string what)
        {
            int payload = m.Length - 2;
            uint address = BitConverter.ToUInt32(m, 0);
            if (session == Session.Clock)
            {
                session = Session.None;
                try
                {
                    var set = new DateTime(BitConverter.ToUInt16(m, 6), m[5], m[4], m[2], m[1], m[0]);
                    // The clock here is the host clock plus this offset, so it starts at host time
                    // on each run. The controller keeps its own clock instead.
                    clockOffset = set - DateTime.Now;
                    what = "clock set to " + set.ToString("yyyy-MM-dd HH:mm:ss");
                }
                catch (ArgumentException)
                {
                    what = "clock frame with no valid date";
                }
                return Ack(2);
            }
            if (session == Session.FactoryWrite)
            {
                if (address == 56)
                {
                    WriteFlash(pointer, m, 4, payload - 4);
                    what = string.Format("factory profile frame at 0x{0:X}", pointer);
                    pointer += (uint)(payload - 4);
                }
                else
                {
                    // Closing record: CRC of the last frame at 2..3, then sec min hour dow day month year16.
                    Array.Copy(m, 2, configurationStamp, 0, 10);
                    what = "factory profile closed";
                    session = Session.None;
                }
                return Ack(2);
            }
            if (address == options.InvalidAddress || address == 0xFFFFFFFF)
            {
                // Closing record: a checksum at 4..5, then sec min hour dow day month year16.
                Array.Copy(m, 4, sessionCommand == 5 ? firmwareStamp : configurationStamp, 0, 10);
                what = sessionCommand == 5 ? "firmware closed" : "write closed";
                session = Session.None;
                return Ack(2);
            }
            WriteFlash(address, m, 4, payload - 4);
            what = string.Format("{0} bytes at 0x{1:X}", payload - 4, address);
            return Ack(2);
        }

        private byte[] DeviceInformation()
        {
            var r = Erased(62);
            r[0] = r[1] = 0x0F;
            r[2] = (byte)options.ProductMsb;
            r[3] = (byte)options.ProductLsb;
            for (int i = 0; i < 16; i++) r[4 + i] = options.Serial[i];
            r[20] = (byte)options.BootloaderRevision;
            r[21] = (byte)options.BootloaderVersion;
            r[22] = (byte)options.FirmwarePartNumber;
            r[23] = (byte)options.ParameterSet;
            // These bytes always come from the options, even after a firmware session has written
            // an image into flash. The controller reports the firmware it actually runs.
            r[24] = (byte)options.FirmwareRevision;
            r[25] = (byte)options.FirmwareVersion;
            Array.Copy(firmwareStamp, 0, r, 26, 10);       // checksum 26..27, date 28..35
            Array.Copy(configurationStamp, 0, r, 36, 2);   // CFGZ checksum
            r[38] = 2; r[39] = 6;                          // language set 1, icons and strings written
            r[40] = (byte)options.Series[0];
            r[41] = (byte)options.Series[1];
            r[42] = (byte)options.ParameterSetRevision;
            r[43] = (byte)options.ProductRevision;
            Array.Copy(BitConverter.GetBytes(options.PcbId), 0, r, 44, 4);
            r[48] = (byte)options.PcbRevision;
            Array.Copy(configurationStamp, 2, r, 49, 8);   // CFGZ date 49..56
            r[57] = (byte)options.ProductVersion;
            return WithCrc(r, 62);
        }

        private byte[] PlmInformation()
        {
            var r = Erased(62);
            r[0] = r[1] = 0x0F;
            Array.Copy(BitConverter.GetBytes(options.FirmwarePlmId), 0, r, 2, 4);
            Array.Copy(BitConverter.GetBytes(options.BootloaderPlmId), 0, r, 6, 4);
            Array.Copy(configurationStamp, 0, r, 10, 10);  // CFGC checksum 10..11, date 12..19
            var id = options.UniqueId.Select(c => (byte)c).Take(20).ToArray();
            Array.Copy(id, 0, r, 20, id.Length);
            return WithCrc(r, 62);
        }

        private byte LatestEventId { get { return eventCount == 0 ? (byte)255 : (byte)(eventCount + 1); } }

        /// <summary>Writes the records the stand-in starts with into flash, in the layout chosen.</summary>
        private void LoadEvents()
        {
            // The log here is made up at start from the options: ids cycle 1 to 20, types
            // alternate 0 and 1, and each record is 7 hours 13 minutes after the one before. The
            // controller's log holds the events it recorded.
            eventCount = options.Events;
            var start = new DateTime(2000, 1, 1);
            for (int i = 0; i < eventCount; i++)
            {
                uint seconds = (uint)(new DateTime(2026, 1, 1, 8, 0, 0).AddHours(i * 7).AddMinutes(i * 13) - start).TotalSeconds;
                byte id = (byte)(i % 20 + 1), type = (byte)(i % 2);
                uint runTime = (uint)(i * 95);
                byte[] record;
                switch (options.EventLayout)
                {
                    case "ats16": // id, type, load16, run minutes32, seconds since 2000 (32)
                        record = new byte[16];
                        record[0] = id; record[1] = type;
                        Array.Copy(BitConverter.GetBytes((ushort)(i * 10)), 0, record, 2, 2);
                        Array.Copy(BitConverter.GetBytes(runTime), 0, record, 4, 4);
                        Array.Copy(BitConverter.GetBytes(seconds), 0, record, 8, 4);
                        break;
                    case "gc1k10": // seconds since 2000 (32), run hours32, id, type
                        record = new byte[10];
                        Array.Copy(BitConverter.GetBytes(seconds), 0, record, 0, 4);
                        Array.Copy(BitConverter.GetBytes(runTime), 0, record, 4, 4);
                        record[8] = id; record[9] = type;
                        break;
                    default: // gc10, gc16: id, type, seconds since 2000 (32), run hours32
                        record = new byte[options.EventLayout == "gc16" ? 16 : 10];
                        record[0] = id; record[1] = type;
                        Array.Copy(BitConverter.GetBytes(seconds), 0, record, 2, 4);
                        Array.Copy(BitConverter.GetBytes(runTime), 0, record, 6, 4);
                        break;
                }
                WriteFlash(options.EventAddress + (uint)(i * record.Length), record, 0, record.Length);
            }
            // The programs that read the log with command 0x12 take the latest event id from here.
            if (options.EventLayout == "gc1k10") WriteFlash(0x1400007C, new[] { LatestEventId }, 0, 1);
        }

        private void StartRead(uint address, bool pending)
        {
            session = Session.Read;
            pointer = address;
            addressPending = pending;
        }

        /// <summary>"0F 0F", 58 bytes of flash, CRC.</summary>
        private byte[] WithHeader(uint address)
        {
            var r = new byte[62];
            r[0] = r[1] = 0x0F;
            Array.Copy(ReadFlash(address, 58), 0, r, 2, 58);
            return WithCrc(r, 62);
        }

        private byte[] ReadFlash(uint address, int count)
        {
            var data = new byte[count];
            for (int i = 0; i < count; i++)
            {
                uint a = address + (uint)i;
                byte[] page;
                data[i] = pages.TryGetValue(a >> 12, out page) ? page[a & 0xFFF] : (byte)0xFF;
            }
            return data;
        }

        private void WriteFlash(uint address, byte[] source, int offset, int count)
        {
            for (int i = 0; i < count; i++)
            {
                uint a = address + (uint)i;
                byte[] page;
                if (!pages.TryGetValue(a >> 12, out page)) pages[a >> 12] = page = Erased(4096);
                page[a & 0xFFF] = source[offset + i];
            }
        }

        private static byte[] Ack(int length)
        {
            var r = new byte[length];
            r[0] = r[1] = 0x0F;
            return r;
        }

        private static byte[] Erased(int length)
        {
            var r = new byte[length];
            for (int i = 0; i < length; i++) r[i] = 0xFF;
            return r;
        }

        /// <summary>Sizes the data to length - 2 bytes and appends its CRC.</summary>
        private static byte[] WithCrc(byte[] data, int length)
        {
            var r = new byte[length];
            Array.Copy(data, r, Math.Min(data.Length, length - 2));
            ushort crc = Crc(r, length - 2);
            r[length - 2] = (byte)crc;
            r[length - 1] = (byte)(crc >> 8);
            return r;
        }

        private static bool CrcOk(byte[] m)
        {
            return Crc(m, m.Length - 2) == BitConverter.ToUInt16(m, m.Length - 2);
        }

        /// <summary>CRC-16, reflected polynomial 0xA001, start value 0.</summary>
        public static ushort Crc(byte[] buf, int length)
        {
            ushort crc = 0;
            for (int j = 0; j < length; j++)
            {
                crc ^= buf[j];
                for (int i = 0; i < 8; i++) crc = (ushort)((crc & 1) != 0 ? (crc >> 1) ^ 0xA001 : crc >> 1);
            }
            return crc;
        }
    }
}
