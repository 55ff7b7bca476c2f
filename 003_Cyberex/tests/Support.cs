/*
 * Test doubles shared by the other tests. A main view records what MainFormController sets and
 * raises its commands on request, a helper closes message boxes while an action runs, and a
 * pseudo-terminal peer plays the device end of MainForm.serialPort. They touch static program
 * state such as MainForm.serialPort, which is why the assembly runs its tests one at a time.
 */
using System;
using System.Collections.Generic;
using System.IO.Ports;
using System.Linq;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using Cyberex.UI;
using Cyberex.View;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace Cyberex.Tests
{
    /// <summary>
    /// Main window as MainFormController sees it: flags, help texts and the commands it raises.
    /// </summary>
    internal sealed class FakeMainView : IMainFormView
    {
        /// <summary>
        /// Plain properties that the controller writes and the tests read back.
        /// </summary>
        public string ConfigurationFileName { get; set; }
        public bool IsDevicePresent { get; set; }
        public bool IsDeviceConnected { get; set; }
        public bool IsDeviceDetected { get; set; }
        public bool IsSnifferStart { get; set; }
        public string SetParameterName { get; set; }
        public string SetDefaultValue { get; set; }
        public string SetMinimumValue { get; set; }
        public string SetMaximumValue { get; set; }
        public string SetIncrementValue { get; set; }
        public string SetDescription { get; set; }

        public event EventHandler<EventArgs> NewConfiguration;
        public event EventHandler<EventArgs> ReadConfigurationFromFile;
        public event EventHandler<EventArgs> ReadConfigurationFromDevice;
        public event EventHandler<EventArgs> PoolingTimerTick;
        public event EventHandler<EventArgs> ReadBufferParametersFromDevice;

        /// <summary>
        /// Each method raises one event, which throws NullReferenceException unless a
        /// MainFormController was created on this view first.
        /// </summary>
        public void New() { NewConfiguration(this, EventArgs.Empty); }
        /// <summary>
        /// The file name is set before the event so it is in place when the handler runs.
        /// </summary>
        public void Open(string file) { ConfigurationFileName = file; ReadConfigurationFromFile(this, EventArgs.Empty); }
        public void Tick() { PoolingTimerTick(this, EventArgs.Empty); }
        public void ReadFromDevice() { ReadConfigurationFromDevice(this, EventArgs.Empty); }
        /// <summary>
        /// The flag is set before the event, and tests clear it to stop the sniffer.
        /// </summary>
        public void StartSniffer() { IsSnifferStart = true; ReadBufferParametersFromDevice(this, EventArgs.Empty); }
    }

    /// <summary>
    /// Runs an action and answers every message box it shows; the captions are returned.
    /// </summary>
    internal static class MessageBoxes
    {
        public static List<string> Answer(Action action)
        {
            List<string> captions = new List<string>();
            // A Windows Forms timer ticks only through a message loop. A message box runs its own
            // modal loop, so the tick fires while the box is open.
            System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                // Every 50 ms, each open modal form whose type name contains MessageBox has its
                // caption recorded and is closed. ToList copies the set first, because closing a
                // form changes OpenForms.
                foreach (Form form in Application.OpenForms.Cast<Form>().Where(f => f.Modal && f.GetType().Name.Contains("MessageBox")).ToList())
                {
                    captions.Add(form.Text);
                    form.Close();
                }
            };
            timer.Start();
            try
            {
                action();
            }
            finally
            {
                // The timer is disposed even if the action throws. An action that shows no box
                // returns an empty list.
                timer.Dispose();
            }

            return captions;
        }
    }

    /// <summary>
    /// The device end of MainForm.serialPort: a pseudo-terminal whose slave the port opens. Each
    /// message the program sends (bytes followed by a pause) is recorded and answered by Reply.
    /// </summary>
    internal sealed class PtyPeer : IDisposable
    {
        [StructLayout(LayoutKind.Sequential)]
        private struct PollFd { public int fd; public short events; public short revents; }

        [DllImport("libc")] private static extern int posix_openpt(int flags);
        [DllImport("libc")] private static extern int grantpt(int fd);
        [DllImport("libc")] private static extern int unlockpt(int fd);
        [DllImport("libc")] private static extern IntPtr ptsname(int fd);
        [DllImport("libc")] private static extern int read(int fd, byte[] buf, IntPtr count);
        [DllImport("libc")] private static extern int write(int fd, byte[] buf, IntPtr count);
        [DllImport("libc")] private static extern int close(int fd);
        [DllImport("libc")] private static extern int poll(ref PollFd fds, uint nfds, int timeout);

        /// <summary>
        /// Master side of the pseudo-terminal; the serial port opens the slave side.
        /// </summary>
        private readonly int master;
        private readonly Thread thread;
        private volatile bool stopped;

        /// <summary>
        /// Filled on the serve thread under a lock on the list itself, and read by tests after
        /// Dispose.
        /// </summary>
        public readonly List<byte[]> Messages = new List<byte[]>();
        /// <summary>
        /// Runs on the serve thread once for each message, and a null result sends nothing. The
        /// default answers with two 0x0F bytes.
        /// </summary>
        public Func<byte[], byte[]> Reply = message => new byte[] { 0x0F, 0x0F };

        public PtyPeer(int readTimeout = 4000)
        {
            // The usual POSIX sequence: open a master, grant and unlock it, then ask for the
            // slave's device name.
            master = posix_openpt(2 | 0x100);
            grantpt(master);
            unlockpt(master);
            string slave = Marshal.PtrToStringAnsi(ptsname(master));
            // Replaces the program's static port, so only one peer can be live at a time.
            MainForm.serialPort = new SerialPort(slave, 9600) { ReadTimeout = readTimeout, WriteTimeout = 4000 };
            MainForm.serialPort.Open();
            thread = new Thread(Serve) { IsBackground = true };
            thread.Start();
        }

        public void Send(byte[] data)
        {
            write(master, data, (IntPtr)data.Length);
        }

        private void Serve()
        {
            List<byte> message = new List<byte>();
            byte[] buffer = new byte[4096];
            while (!stopped)
            {
                PollFd pfd = new PollFd { fd = master, events = 1 };
                // A message is every byte that arrives until a 20 ms poll passes with none. Only
                // then is it recorded and answered, so a reply never lands inside a message.
                if (poll(ref pfd, 1, 20) > 0)
                {
                    int n = read(master, buffer, (IntPtr)buffer.Length);
                    // End of file or an error ends the serve thread.
                    if (n <= 0) return;
                    message.AddRange(buffer.Take(n));
                }
                else if (message.Count > 0)
                {
                    byte[] m = message.ToArray();
                    message.Clear();
                    lock (Messages) Messages.Add(m);
                    byte[] answer = Reply(m);
                    // The answer is written straight to the master, and the port reads it from the
                    // slave.
                    if (answer != null) Send(answer);
                }
            }
        }

        public void Dispose()
        {
            // Stops the loop and waits at most a second for it, then closes the port and finally
            // the master.
            stopped = true;
            thread.Join(1000);
            MainForm.serialPort.Close();
            close(master);
        }
    }
}
