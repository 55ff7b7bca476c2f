/*
 * Starts the Windows Forms app with visual styles and runs the main window's message loop until it
 * closes.
 */
using System;
using System.Windows.Forms;

[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Cyberex.Tests")]

namespace Cyberex
{
    /// <summary>
    /// Entry point: opens the main window.
    /// </summary>
    internal static class Program
    {
        [STAThread]
        private static void Main()
        {
            Application.EnableVisualStyles();
            // Must run before any window exists; false makes controls draw text with GDI.
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Cyberex.UI.MainForm());
        }
    }
}
