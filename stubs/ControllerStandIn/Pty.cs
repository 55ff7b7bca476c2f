// Part of the controller stand-in (stands in for the controller's USB serial port): a Linux
// pseudo-terminal through libc. The stand-in keeps the master; the programs open the slave by name.
using System;
using System.IO;
using System.Runtime.InteropServices;

namespace ControllerStandIn
{
    internal sealed class Pty
    {
        private const int O_RDWR = 2, O_NOCTTY = 0x100, POLLIN = 1, TCSANOW = 0, EINTR = 4;

        [StructLayout(LayoutKind.Sequential)]
        private struct PollFd { public int fd; public short events; public short revents; }

        [DllImport("libc", SetLastError = true)] private static extern int posix_openpt(int flags);
        [DllImport("libc", SetLastError = true)] private static extern int grantpt(int fd);
        [DllImport("libc", SetLastError = true)] private static extern int unlockpt(int fd);
        [DllImport("libc")] private static extern IntPtr ptsname(int fd);
        [DllImport("libc", SetLastError = true)] private static extern int open(string path, int flags);
        [DllImport("libc", SetLastError = true)] private static extern int tcgetattr(int fd, byte[] termios);
        [DllImport("libc")] private static extern void cfmakeraw(byte[] termios);
        [DllImport("libc", SetLastError = true)] private static extern int tcsetattr(int fd, int action, byte[] termios);
        [DllImport("libc", SetLastError = true)] private static extern IntPtr read(int fd, byte[] buf, IntPtr count);
        [DllImport("libc", SetLastError = true)] private static extern IntPtr write(int fd, byte[] buf, IntPtr count);
        [DllImport("libc", SetLastError = true)] private static extern int poll([In, Out] PollFd[] fds, uint nfds, int timeout);
        [DllImport("libc", SetLastError = true)] private static extern int symlink(string target, string linkPath);

        private readonly int master;
        private readonly int slave;

        /// <summary>Path of the terminal the programs open (/dev/pts/N).</summary>
        public string SlavePath { get; }

        public Pty()
        {
            master = posix_openpt(O_RDWR | O_NOCTTY);
            if (master < 0 || grantpt(master) != 0 || unlockpt(master) != 0)
                throw new IOException("no pseudo-terminal: errno " + Marshal.GetLastWin32Error());
            SlavePath = Marshal.PtrToStringAnsi(ptsname(master));
            // Holding the slave open keeps the master readable while no program has the port open,
            // and keeps the raw line settings between programs.
            slave = open(SlavePath, O_RDWR | O_NOCTTY);
            var termios = new byte[256];
            if (slave < 0 || tcgetattr(slave, termios) != 0) throw new IOException("cannot open " + SlavePath);
            cfmakeraw(termios);
            tcsetattr(slave, TCSANOW, termios);
        }

        /// <summary>Gives the terminal a second name, as a symbolic link.</summary>
        public void Link(string linkPath)
        {
            string dir = Path.GetDirectoryName(Path.GetFullPath(linkPath));
            Directory.CreateDirectory(dir);
            File.Delete(linkPath); // a link left by an earlier run
            if (symlink(SlavePath, linkPath) != 0) throw new IOException("cannot link " + linkPath);
        }

        /// <summary>Waits up to timeoutMs (-1: no limit) for bytes from the program.</summary>
        public bool WaitForInput(int timeoutMs)
        {
            var fds = new[] { new PollFd { fd = master, events = POLLIN } };
            int n;
            while ((n = poll(fds, 1, timeoutMs)) < 0 && Marshal.GetLastWin32Error() == EINTR) { }
            if (n < 0) throw new IOException("poll failed: errno " + Marshal.GetLastWin32Error());
            return n > 0 && (fds[0].revents & POLLIN) != 0;
        }

        /// <summary>Reads one message: the bytes the program wrote in one go, ended by a pause.</summary>
        public byte[] ReadMessage(int pauseMs)
        {
            var message = new MemoryStream();
            var buf = new byte[4096];
            do
            {
                long n = (long)read(master, buf, (IntPtr)buf.Length);
                if (n <= 0) break;
                message.Write(buf, 0, (int)n);
            } while (WaitForInput(pauseMs));
            return message.ToArray();
        }

        public void Write(byte[] data)
        {
            if ((long)write(master, data, (IntPtr)data.Length) != data.Length)
                throw new IOException("write failed: errno " + Marshal.GetLastWin32Error());
        }
    }
}
