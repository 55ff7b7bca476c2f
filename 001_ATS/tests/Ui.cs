using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using ATS.UI;

namespace ATS.Tests
{
    /// <summary>
    /// Runs test bodies on one UI thread that holds the main window, as SmartConfig opens it, and
    /// closes every message box or modal dialog it raises, keeping their captions.
    /// </summary>
    public static class Ui
    {
        private static readonly BlockingCollection<Action> work = new BlockingCollection<Action>();
        private static MainForm main;

        /// <summary>Captions of the windows closed since the test began.</summary>
        public static readonly List<string> Closed = new List<string>();

        static Ui()
        {
            // No controller stand-in of another run may answer the device queries of these tests.
            string empty = Path.Combine(Path.GetTempPath(), "ats-tests-no-device");
            Directory.CreateDirectory(empty);
            Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", empty);

            var thread = new Thread(() =>
            {
                main = new MainForm("AT1000 (R1.0)");
                main.Show();
                var closer = new System.Windows.Forms.Timer { Interval = 100 };
                closer.Tick += (s, e) =>
                {
                    foreach (Form form in Application.OpenForms.Cast<Form>().Where(f => f.Modal).ToList())
                    {
                        Closed.Add(form.Text);
                        form.Close();
                    }
                };
                closer.Start();
                foreach (Action action in work.GetConsumingEnumerable())
                {
                    action();
                }
            });
            thread.SetApartmentState(ApartmentState.STA);
            thread.IsBackground = true;
            thread.Start();
        }

        public static void Run(Action<MainForm> body)
        {
            Exception failure = null;
            var done = new ManualResetEventSlim();
            work.Add(() =>
            {
                try
                {
                    Closed.Clear();
                    body(main);
                }
                catch (Exception ex)
                {
                    failure = ex;
                }
                done.Set();
            });
            done.Wait();
            if (failure != null)
            {
                throw new Exception(failure.Message, failure);
            }
        }

        /// <summary>Picks a navigation item and returns the screen it hosts.</summary>
        public static T Open<T>(MainForm main, string item) where T : Form
        {
            var menu = (ListBox)main.Controls.Find("lbMainMenu", true)[0];
            menu.SelectedIndex = -1;
            menu.SelectedItem = item;
            Application.DoEvents();
            return (T)Hosted(main);
        }

        public static Form Hosted(MainForm main)
        {
            var host = ((SplitContainer)main.Controls.Find("scMainContainer", true)[0]).Panel1;
            return (Form)host.Controls[0];
        }

        /// <summary>Moves the focus from the screen to the navigation list, as a user does.</summary>
        public static void LeaveScreen(MainForm main, Form screen)
        {
            var first = screen.Controls.Cast<Control>().First();
            first.Focus();
            Application.DoEvents();
            main.Controls.Find("lbMainMenu", true)[0].Focus();
            Application.DoEvents();
        }

        public static void Click(MainForm main, string menuText)
        {
            main.MainMenuStrip.Items.Cast<ToolStripMenuItem>().SelectMany(m => m.DropDownItems.OfType<ToolStripMenuItem>())
                .First(i => i.Text == menuText).PerformClick();
            Application.DoEvents();
        }

        /// <summary>Raises a main-window event as its menu command does once a file is chosen.</summary>
        public static void Raise(MainForm main, string eventName, string fileName)
        {
            main.ConfigurationFileName = fileName;
            var handler = (EventHandler<EventArgs>)typeof(MainForm).GetField(eventName, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(main);
            handler(main, EventArgs.Empty);
            Application.DoEvents();
        }

        /// <summary>Raises a control's own On* handler, e.g. OnClick or OnLeave.</summary>
        public static void Fire(Control control, string method)
        {
            control.GetType().GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance, null, new[] { typeof(EventArgs) }, null)
                .Invoke(control, new object[] { EventArgs.Empty });
            Application.DoEvents();
        }

        public static T Find<T>(Control parent, string name) where T : Control
        {
            return (T)parent.Controls.Find(name, true)[0];
        }

        public static string TempFile(string extension)
        {
            return Path.Combine(Path.GetTempPath(), "ats-test-" + Guid.NewGuid().ToString("N") + extension);
        }
    }
}
