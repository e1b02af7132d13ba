// Stand-in for the session ActiveX control, which can't be had here: the session itself.
namespace WSESSIONStub
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Text;
    using System.Text.RegularExpressions;
    using System.Windows.Forms;

    /// <summary>
    /// The session that AxSession attaches where AxHost can't host the control. It runs Display
    /// script lines onto its screen, watches that screen for text, and keeps its settings in one
    /// name to value table that its dialogs edit and its session files hold as name=value lines.
    /// A property keeps what is set; what the stand-in can't do it says by its result, or, where
    /// there is none, by NotSupportedException.
    /// </summary>
    public class Session : WSESSIONLib._DSession
    {
        private const int E_NOTIMPL = unchecked((int)0x80004001);

        // Display, a word saying what is displayed, then quoted strings and :cr and :lf run together.
        private static readonly Regex DisplayLine = new Regex("^\\s*Display\\s+\\w+\\s+((?:\"[^\"]*\"|:cr|:lf)+)\\s*$");
        private static readonly Regex DisplayPart = new Regex("\"([^\"]*)\"|:(cr|lf)");

        private readonly Screen screen = new Screen();
        private readonly Dictionary<string, string> settings = new Dictionary<string, string>();
        private readonly Dictionary<string, string> variables = new Dictionary<string, string>();

        public Session()
        {
            Window = new AutoWindow(screen);
        }

        public object Selection { get; set; }
        public object Window { get; set; }
        public int WLeft { get; set; }
        public int WTop { get; set; }
        public int WWidth { get; set; }
        public int WHeight { get; set; }
        public short WState { get; set; }
        public int Id { get; set; }
        public string Name { get; set; }
        public short Busy { get; set; }
        public string AppName { get; set; }
        public string AppTitle { get; set; }
        public string FullName { get; set; }
        public int hWnd { get; set; }
        public object Triggers { get; set; }
        public object HotSpots { get; set; }
        public string Version { get; set; }
        public string SettingsDialog { get; set; }
        public object CommandBars { get; set; }

        public bool RunScriptCommand(string Command)
        {
            Match line = DisplayLine.Match(Command);
            if (!line.Success)
            {
                return false;
            }
            StringBuilder text = new StringBuilder();
            foreach (Match part in DisplayPart.Matches(line.Groups[1].Value))
            {
                text.Append(part.Groups[1].Success ? part.Groups[1].Value : part.Groups[2].Value == "cr" ? "\r" : "\n");
            }
            screen.Write(text.ToString());
            return true;
        }

        public bool RunScriptFile(string File, object Argument)
        {
            string[] lines;
            try
            {
                lines = System.IO.File.ReadAllLines(File);
            }
            catch (Exception)
            {
                return false;
            }
            return lines.Where(l => l.Trim().Length > 0).All(RunScriptCommand);
        }

        public object DataWatch(string Text, object Type)
        {
            DataWatch watch = new DataWatch(Text);
            screen.Watches.Add(watch);
            return watch;
        }

        /// <summary>
        /// A small modal dialog titled with the dialog's name, showing the settings as name=value
        /// lines to edit; OK stores them.
        /// </summary>
        public int ShowDialog(object Dialog)
        {
            using (Form form = new Form())
            {
                TextBox lines = new TextBox { Multiline = true, AcceptsReturn = true, Dock = DockStyle.Fill, Lines = Lines() };
                Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
                Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Dock = DockStyle.Bottom };
                form.Text = Convert.ToString(Dialog);
                form.Controls.AddRange(new Control[] { lines, ok, cancel });
                form.AcceptButton = ok;
                form.CancelButton = cancel;
                DialogResult result = form.ShowDialog();
                if (result == DialogResult.OK)
                {
                    Load(lines.Lines);
                }
                return (int)result;
            }
        }

        public int InvokeDialog(object Dialog)
        {
            return ShowDialog(Dialog);
        }

        public string get_Setting(string Name)
        {
            string value;
            settings.TryGetValue(Name, out value);
            return value;
        }

        public void set_Setting(string Name, string Value)
        {
            settings[Name] = Value;
        }

        public void StoreSetting(string Name, string Value)
        {
            settings[Name] = Value;
        }

        public bool UpdateSettings()
        {
            return true;
        }

        public int Save(string Filename)
        {
            try
            {
                File.WriteAllLines(Filename, Lines());
                return 0;
            }
            catch (Exception e)
            {
                return e.HResult;
            }
        }

        public int Open(string Filename)
        {
            try
            {
                Load(File.ReadAllLines(Filename));
                return 0;
            }
            catch (Exception e)
            {
                return e.HResult;
            }
        }

        public void SetupSave()
        {
            using (SaveFileDialog dialog = new SaveFileDialog())
            {
                if (dialog.ShowDialog() == DialogResult.OK)
                {
                    Save(dialog.FileName);
                }
            }
        }

        public void SetupOpen()
        {
            using (OpenFileDialog dialog = new OpenFileDialog())
            {
                if (dialog.ShowDialog() == DialogResult.OK)
                {
                    Open(dialog.FileName);
                }
            }
        }

        public string get_Variable(string Name)
        {
            string value;
            variables.TryGetValue(Name, out value);
            return value;
        }

        public void set_Variable(string Name, string Value)
        {
            variables[Name] = Value;
        }

        public bool CanExit(ref int flags)
        {
            return true;
        }

        // What the stand-in can't do: no host to send to or exit, no clipboard, scroll-back,
        // status or dock bar, extensions, captures or session scripts.
        public bool Exit()
        {
            return false;
        }

        public bool CanRestore()
        {
            return false;
        }

        public bool AttachDockBar(int dockId, short where)
        {
            return false;
        }

        public bool SnapToSize(bool Snap)
        {
            return false;
        }

        public object Extension(object Id)
        {
            return null;
        }

        public object Capture(object Target, object Format, object Options, object Length, object Filename, object Widths)
        {
            return null;
        }

        public string GetSessionScript()
        {
            return null;
        }

        public int SetStatusBar(object BarUnknown)
        {
            return E_NOTIMPL;
        }

        public int OpenScript(string Script)
        {
            return E_NOTIMPL;
        }

        public int Send(string Data, object Options)
        {
            throw new NotSupportedException();
        }

        public void Copy()
        {
            throw new NotSupportedException();
        }

        public void CopySpecial()
        {
            throw new NotSupportedException();
        }

        public void Paste()
        {
            throw new NotSupportedException();
        }

        public void ScrollLine(short Direction)
        {
            throw new NotSupportedException();
        }

        public void ScrollPage(short Direction)
        {
            throw new NotSupportedException();
        }

        public void ScrollAll(short Direction)
        {
            throw new NotSupportedException();
        }

        public void AboutBox()
        {
            throw new NotSupportedException();
        }

        private string[] Lines()
        {
            return settings.Select(s => s.Key + "=" + s.Value).ToArray();
        }

        private void Load(IEnumerable<string> lines)
        {
            settings.Clear();
            foreach (string line in lines)
            {
                int equals = line.IndexOf('=');
                if (equals >= 0)
                {
                    settings[line.Substring(0, equals)] = line.Substring(equals + 1);
                }
            }
        }
    }
}
