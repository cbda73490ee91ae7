using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CsTests
{
    /// <summary>
    /// Drives a card's Form1 the way a user does, against the VZones stand-in: each test gets a
    /// fresh world folder as the current folder, where the stand-in and the card keep their files.
    /// </summary>
    public static class Card
    {
        private const BindingFlags Hidden = BindingFlags.NonPublic | BindingFlags.Instance;

        /// <summary>Closes the forms a previous test left open and makes a new, empty world.</summary>
        public static string NewWorld()
        {
            foreach (Form open in Application.OpenForms.Cast<Form>().ToList())
                open.Close();
            string dir = Path.Combine(Path.GetTempPath(), "slingo-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            Directory.SetCurrentDirectory(dir);
            return dir;
        }

        /// <summary>Writes a world file, each line ended by CRLF as the chat window ends them.</summary>
        public static void Write(string name, params string[] lines)
        {
            File.WriteAllText(name, string.Join("\r\n", lines) + "\r\n");
        }

        public static string Read(string name)
        {
            return File.Exists(name) ? File.ReadAllText(name) : "";
        }

        /// <summary>A control the form keeps in a plain field.</summary>
        public static T Get<T>(Form form, string name)
        {
            return (T)form.GetType().GetField("_" + name, Hidden).GetValue(form);
        }

        public static string Text(Form form, string name)
        {
            return Get<Control>(form, name).Text;
        }

        public static void Chat(params string[] lines)
        {
            File.AppendAllText("chat.txt", string.Join("\r\n", lines) + "\r\n");
        }

        /// <summary>
        /// The host's spins, then its timer line. A spin code's first character less 5 is the
        /// offset the other five are read against: with "A", "=" is 1, "L" D, "M" C, "N" S, "O" J,
        /// "P" G, "Q" F.
        /// </summary>
        public static void Spins(string code, string filled, int free, int round, int points)
        {
            Chat("ESP from HOST: SlingoSpins|" + code + "|" + filled + "|" + free + "|" + round + "|" + points,
                 "HOST: ** Timer Started for Round " + round + " - Get Your Spins Now **");
        }

        /// <summary>Shows a new form as Main does, which runs its Load handler.</summary>
        public static T Start<T>(params object[] replies) where T : Form, new()
        {
            var form = new T();
            Answer(form.Show, replies);
            return form;
        }

        /// <summary>
        /// Runs the action and answers, in order, each message box it shows (a DialogResult) and
        /// each file dialog (a path to choose, or DialogResult.Cancel). A box left without a reply
        /// gets OK. Returns the texts of the message boxes.
        /// </summary>
        public static List<string> Answer(Action action, params object[] replies)
        {
            var shown = new List<string>();
            var queue = new Queue<object>(replies);
            var done = new HashSet<Form>();
            var ticker = new Timer { Interval = 50 };
            ticker.Tick += delegate
            {
                foreach (Form box in Application.OpenForms.Cast<Form>().ToList())
                {
                    string kind = box.GetType().Name;
                    if ((kind != "MessageBoxForm" && kind != "DialogForm") || !done.Add(box))
                        continue;
                    object reply = queue.Count > 0 ? queue.Dequeue() : DialogResult.OK;
                    if (kind == "MessageBoxForm")
                    {
                        shown.Add((string)box.GetType().GetField("msgbox_text", Hidden).GetValue(box));
                        box.DialogResult = (DialogResult)reply;
                    }
                    else if (reply is string)
                    {
                        object owner = box.GetType().GetField("owner", Hidden).GetValue(box);
                        ((ComboBox)typeof(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(owner)).Text = (string)reply;
                        ((Button)typeof(FileDialog).GetField("openSaveButton", Hidden).GetValue(owner)).PerformClick();
                    }
                    else
                    {
                        box.DialogResult = DialogResult.Cancel;
                    }
                }
            };
            ticker.Start();
            try
            {
                action();
                Application.DoEvents();
            }
            finally
            {
                ticker.Dispose();
            }
            return shown;
        }

        /// <summary>Raises a control's Click, as a mouse click on it does.</summary>
        public static List<string> Click(Control target, params object[] replies)
        {
            return Answer(() => typeof(Control).GetMethod("OnClick", Hidden).Invoke(target, new object[] { EventArgs.Empty }), replies);
        }

        public static List<string> DoubleClick(Control target, params object[] replies)
        {
            return Answer(() => typeof(Control).GetMethod("OnDoubleClick", Hidden).Invoke(target, new object[] { EventArgs.Empty }), replies);
        }

        /// <summary>Lets the form's timers run for the given time.</summary>
        public static void Pump(int milliseconds)
        {
            DateTime stopAt = DateTime.Now.AddMilliseconds(milliseconds);
            while (DateTime.Now < stopAt)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(10);
            }
        }
    }
}
