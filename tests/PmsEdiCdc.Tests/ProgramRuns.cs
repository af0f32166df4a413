using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace PmsEdiCdc.Tests
{
    /// <summary>
    /// Runs PmsEdiCdc as the accounting package starts it (mono PmsEdiCdc.exe "CODE+IdVersionClient"
    /// file, from the working folder), or runs its Main in this process where a window waits for the
    /// operator or a message box would stop the job.
    /// </summary>
    static class ProgramRuns
    {
        /// <summary>Runs the program from the working folder and gives its exit code.</summary>
        public static int Start(string program, string work, string command, string file)
        {
            var start = new ProcessStartInfo("mono", "\"" + program + "\" \"" + command + "\" \"" + file + "\"") { UseShellExecute = false, WorkingDirectory = work };
            using (Process p = Process.Start(start))
            {
                if (!p.WaitForExit(60000))
                {
                    p.Kill();
                    throw new TimeoutException(command + " still runs after 60 s (a message box?)");
                }
                return p.ExitCode;
            }
        }

        // Mono's Application.StartupPath is the folder of the process's first argument: it is pointed
        // at the program while Main runs here.
        [DllImport("__Internal")]
        static extern int mono_runtime_set_main_args(int argc, string[] argv);

        /// <summary>
        /// Runs Main in this process, from the working folder, on a thread of its own. Every 200 ms the
        /// operator acts on the open windows (true when it took one); any other modal window is a
        /// message box, closed as the user would; gives the titles of the boxes closed.
        /// </summary>
        public static List<string> InProcess(string program, string work, string command, string file, Func<Form, bool> actor)
        {
            var boxes = new List<string>();
            Exception failure = null;
            string[] args = Environment.GetCommandLineArgs();
            string cwd = Environment.CurrentDirectory;
            mono_runtime_set_main_args(1, new[] { program });
            Environment.CurrentDirectory = work;
            try
            {
                var thread = new Thread(() =>
                {
                    var timer = new System.Windows.Forms.Timer { Interval = 200 };
                    timer.Tick += (s, e) =>
                    {
                        foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                            if (f.Visible && !actor(f) && f.Modal)
                            {
                                boxes.Add(f.Text);
                                f.Close();
                            }
                    };
                    timer.Start();
                    try { typeof(CMain).Assembly.EntryPoint.Invoke(null, new object[] { new[] { command, file } }); }
                    catch (Exception ex) { failure = ex; }
                    timer.Stop();
                });
                thread.SetApartmentState(ApartmentState.STA);
                thread.Start();
                Assert.True(thread.Join(60000), command + " still runs after 60 s");
            }
            finally
            {
                Environment.CurrentDirectory = cwd;
                mono_runtime_set_main_args(args.Length, args);
            }
            Assert.Null(failure);
            return boxes;
        }
    }
}
