// Stand-in for the controller that the four programs configure over USB. It makes a pseudo-terminal,
// gives it the port name the programs will open, announces itself for stubs/System.Management (a file
// "<pid>.device" in $CONTROLLER_STANDIN_DIR or /tmp/controller-standin, removed when it stops), answers
// the serial protocol (Controller.cs) and logs each request. Run it with mono; see --help.
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Threading;
using Mono.Unix;
using Mono.Unix.Native;

namespace ControllerStandIn
{
    internal sealed class Options
    {
        public string Port;
        public string Description = "GC1200";
        public string Name;
        public int ProductMsb = 12, ProductLsb = 0, ProductRevision = 1, ParameterSetRevision = 0, ParameterSet = 12;
        public string Series = "GC";
        public int ActiveProfile = 1, Bootloader = 1, BootloaderDifference = 0;
        public int BootloaderRevision = 2, BootloaderVersion = 1, FirmwarePartNumber = 1, FirmwareRevision = 1, FirmwareVersion = 5;
        public int ProductVersion = 1, PcbId = 1203, PcbRevision = 1, FirmwarePlmId = 4101, BootloaderPlmId = 4102;
        public byte[] Serial = Enumerable.Range(0, 16).Select(i => (byte)(0x10 + i)).ToArray();
        public string UniqueId = "STANDIN0000000000001";
        public int Events;
        public uint EventAddress;
        public string EventLayout = "gc10";
        public uint InvalidAddress = 0x0FFFFFFF;
        public int SnifferMs;

        public const string Usage =
@"mono ControllerStandIn.exe [options]
  --port PATH             also name the terminal PATH (a symbolic link); default: only /dev/pts/N
  --description TEXT      WMI Description (GC1200 or PRIRIDORController); Name is ""TEXT (PORT)""
  --name TEXT             WMI Name instead of ""DESCRIPTION (PORT)""
  --product MSB:LSB       product id bytes (info bytes 2, 3), e.g. 12:0 GC1200, 10:0 with --series AT
  --revision N            product revision (info byte 43)
  --param-revision N      parameter set revision (info byte 42)
  --parameter-set N       parameter set (info byte 23)
  --series XX             product series, two characters (info bytes 40, 41)
  --firmware REV.VER      firmware revision and version (info bytes 24, 25)
  --bootloader N          connect reply byte 3 (1: bootloader R2, 0: R1)
  --profile N             active profile (connect reply byte 2)
  --bt-difference N       connect reply byte 4 (60 for GC2x)
  --unique-id TEXT        up to 20 characters at bytes 20..39 of the 00 0E reply
  --events N              hold N event records ...
  --event-address HEX     ... in flash from this address ...
  --event-layout L        ... laid out as gc10, gc16 (id, type, seconds, hours), ats16 or gc1k10
  --invalid-address HEX   address of the closing record of a write (default 0FFFFFFF; FFFFFFFF too)
  --sniffer MS            send a sniffer frame every MS milliseconds while the line is idle";

        public static Options Parse(string[] args)
        {
            var o = new Options();
            for (int i = 0; i < args.Length; i++)
            {
                string a = args[i];
                Func<string> next = () =>
                {
                    if (++i >= args.Length) throw new ArgumentException(a + " needs a value");
                    return args[i];
                };
                switch (a)
                {
                    case "--port": o.Port = next(); break;
                    case "--description": o.Description = next(); break;
                    case "--name": o.Name = next(); break;
                    case "--product":
                        var p = next().Split(':');
                        o.ProductMsb = int.Parse(p[0]);
                        o.ProductLsb = int.Parse(p[1]);
                        break;
                    case "--revision": o.ProductRevision = int.Parse(next()); break;
                    case "--param-revision": o.ParameterSetRevision = int.Parse(next()); break;
                    case "--parameter-set": o.ParameterSet = int.Parse(next()); break;
                    case "--series":
                        o.Series = next();
                        if (o.Series.Length != 2) throw new ArgumentException("--series takes two characters");
                        break;
                    case "--firmware":
                        var f = next().Split('.');
                        o.FirmwareRevision = int.Parse(f[0]);
                        o.FirmwareVersion = int.Parse(f[1]);
                        break;
                    case "--bootloader": o.Bootloader = int.Parse(next()); break;
                    case "--profile": o.ActiveProfile = int.Parse(next()); break;
                    case "--bt-difference": o.BootloaderDifference = int.Parse(next()); break;
                    case "--unique-id": o.UniqueId = next(); break;
                    case "--events": o.Events = int.Parse(next()); break;
                    case "--event-address": o.EventAddress = Hex(next()); break;
                    case "--event-layout":
                        o.EventLayout = next();
                        if (!new[] { "gc10", "gc16", "ats16", "gc1k10" }.Contains(o.EventLayout))
                            throw new ArgumentException("unknown event layout " + o.EventLayout);
                        break;
                    case "--invalid-address": o.InvalidAddress = Hex(next()); break;
                    case "--sniffer": o.SnifferMs = int.Parse(next()); break;
                    default: throw new ArgumentException("unknown option " + a);
                }
            }
            return o;
        }

        private static uint Hex(string s)
        {
            if (s.StartsWith("0x", StringComparison.OrdinalIgnoreCase)) s = s.Substring(2);
            return uint.Parse(s, NumberStyles.HexNumber);
        }
    }

    internal static class Program
    {
        private static string announcement, port;

        private static int Main(string[] args)
        {
            if (args.Contains("--help"))
            {
                Console.WriteLine(Options.Usage);
                return 0;
            }
            Options options;
            try
            {
                options = Options.Parse(args);
            }
            catch (Exception ex) when (ex is ArgumentException || ex is FormatException || ex is IndexOutOfRangeException)
            {
                Console.Error.WriteLine(ex.Message);
                Console.Error.WriteLine(Options.Usage);
                return 2;
            }

            var pty = new Pty();
            if (options.Port != null) pty.Link(port = options.Port);
            // The port is announced through a file that the System.Management stub reads, not
            // through WMI as the real library does.
            Announce(options, port ?? pty.SlavePath);
            new Thread(() =>
            {
                UnixSignal.WaitAny(new[] { new UnixSignal(Signum.SIGTERM), new UnixSignal(Signum.SIGINT) });
                Withdraw();
                Environment.Exit(0);
            }) { IsBackground = true }.Start();

            var controller = new Controller(options);
            Console.WriteLine("ready on {0} ({1})", port ?? pty.SlavePath, pty.SlavePath);
            int sniffed = 0;
            while (true)
            {
                if (!pty.WaitForInput(options.SnifferMs > 0 ? options.SnifferMs : -1))
                {
                    if (options.SnifferMs <= 0) continue;
                    // A Modbus read request seen on the controller's bus: length N, then N + 1 bytes.
                    var frame = new byte[] { 5, 0x01, 0x03, 0x00, (byte)(sniffed++ % 100), 0x00, 0x0A };
                    pty.Write(frame);
                    Log("sniffer frame " + BitConverter.ToString(frame));
                    continue;
                }
                byte[] message = pty.ReadMessage(15);
                if (message.Length == 0) continue;
                string what;
                byte[] reply = controller.Answer(message, out what);
                if (reply != null) pty.Write(reply);
                Log(string.Format("{0} <- {1}{2}", what, Hex(message, 8), reply == null ? "" : " -> " + Hex(reply, 8)));
            }
        }

        private static void Announce(Options options, string port)
        {
            string dir = Environment.GetEnvironmentVariable("CONTROLLER_STANDIN_DIR");
            if (string.IsNullOrEmpty(dir)) dir = "/tmp/controller-standin";
            Directory.CreateDirectory(dir);
            foreach (string stale in Directory.GetFiles(dir, "*.device"))
                if (!Directory.Exists("/proc/" + Path.GetFileNameWithoutExtension(stale))) File.Delete(stale);
            announcement = Path.Combine(dir, System.Diagnostics.Process.GetCurrentProcess().Id + ".device");
            File.WriteAllLines(announcement + ".new", new[]
            {
                "Name=" + (options.Name ?? options.Description + " (" + port + ")"),
                "Description=" + options.Description,
                "PNPDeviceID=USB\\VID_15A2&PID_0500\\" + BitConverter.ToString(options.Serial, 0, 4).Replace("-", ""),
            });
            File.Move(announcement + ".new", announcement); // seen whole or not at all
        }

        private static void Withdraw()
        {
            File.Delete(announcement);
            if (port != null) File.Delete(port);
        }

        private static void Log(string line)
        {
            Console.WriteLine("{0:HH:mm:ss.fff} {1}", DateTime.Now, line);
        }

        private static string Hex(byte[] data, int max)
        {
            string s = BitConverter.ToString(data, 0, Math.Min(max, data.Length)).Replace('-', ' ');
            return data.Length > max ? s + string.Format(" .. ({0} bytes)", data.Length) : s;
        }
    }
}
