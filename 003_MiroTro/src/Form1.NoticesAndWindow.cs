/*
 * Handles part of the main window: timer ticks that use label texts as counters and flags, a
 * blinking indicator, and buttons that launch external update tools. Timer59 counts four ticks in
 * Label516 and then checks Label8 against the state of a set of buttons, which can stop Timer53
 * and run Button158's click handler. Timer60 turns the Timer61 blinker on or off from the Label196
 * status text and from whether Timer53 or Timer59 is running. The update buttons write an INI key
 * before starting a helper program, start winget through an elevated command prompt, or start
 * Apple Software Update.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Backing field for the t property; the attributes tie it to that property and hide it
        /// from the debugger.
        /// </summary>
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        [AccessedThroughProperty("t")]
        private System.Timers.Timer _t;

        /// <summary>
        /// Holds the components that Dispose releases together with the form when it is not null.
        /// </summary>
        private IContainer components;

        internal virtual TextBox TextBox2 { get; set; }

        internal virtual Label Label196 { get; set; }

        internal virtual Button Button101 { get; set; }

        internal virtual Button Button100 { get; set; }

        internal virtual Button Button99 { get; set; }

























        internal virtual PictureBox PictureBox130 { get; set; }

        internal virtual Button Button145 { get; set; }

        internal virtual Label Label350 { get; set; }

        internal virtual FlowLayoutPanel FlowLayoutPanel3 { get; set; }

        internal virtual Button Button146 { get; set; }

        internal virtual Button Button158 { get; set; }

        internal virtual Timer Timer53 { get; set; }

        internal virtual Label Label8 { get; set; }

        internal virtual Label Label166 { get; set; }

        internal virtual Label Label10 { get; set; }

        internal virtual Timer Timer59 { get; set; }

        internal virtual Label Label516 { get; set; }

        internal virtual Label Label517 { get; set; }

        internal virtual Label Label518 { get; set; }

        internal virtual Timer Timer61 { get; set; }

        internal virtual Label Label520 { get; set; }

        internal virtual Label Label521 { get; set; }

        internal virtual Label Label522 { get; set; }

        /// <summary>
        /// ANSI profile writer; each string is passed as a VB by-ref buffer, so the marshaller
        /// copies the strings back into the caller's variables after the call.
        /// </summary>
        [DllImport("kernel32.dll", EntryPoint = "WritePrivateProfileStringA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        private static extern int WritePrivateProfileString([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpApplicationName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpKeyName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpString, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpFileName);

        /// <summary>
        /// ANSI profile reader: copies the value of a key into lpReturnedString, up to nSize
        /// characters, or copies lpDefault when the key is absent.
        /// </summary>
        [DllImport("kernel32.dll", EntryPoint = "GetPrivateProfileStringA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        private static extern int GetPrivateProfileStringA([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpApplicationName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpKeyName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpDefault, System.Text.StringBuilder lpReturnedString, int nSize, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpFileName);

        private void Button160_Click(object sender, EventArgs e)
        {
            // Ordinal, case-sensitive comparison, so the handler continues only when Label10 holds
            // exactly "3".
            if (Operators.CompareString(Label10.Text, "3", TextCompare: false) != 0)
                return;
            // Resetting the counter to "0" means a second click does nothing until Label10 reaches
            // "3" again.
            Label10.Text = "0";
            Label196.Visible = true;
            // Runs Button128's click handler directly, as if that button had been pressed.
            Button128_Click(Button128, EventArgs.Empty);
            // While PictureBox130 is shown, the handler stops here and Form2 is neither shown nor
            // moved.
            if (PictureBox130.Visible)
                return;
            int width = Width;
            MiroTro.My.MyProject.Forms.Form2.Show();
            // Docks Form2 against the right edge of this form at the same top: with X = 100 and
            // Width = 800, Form2 goes to X = 900. The checked addition throws OverflowException
            // instead of wrapping.
            MiroTro.My.MyProject.Forms.Form2.Location = new Point(checked(Location.X + width), Location.Y);
            Button158.Focus();
        }

        private void Timer59_Tick(object sender, EventArgs e)
        {
            // Label516 is the tick counter; it is parsed as a double, so non-numeric text throws
            // InvalidCastException. From "0" it reaches "4" on the fourth tick.
            Label516.Text = Conversions.ToString(Conversions.ToDouble(Label516.Text) + 1.0);
            // Only the exact text "4" continues; on every other tick the handler returns after
            // counting.
            if (Operators.CompareString(Label516.Text, "4", TextCompare: false) != 0)
                return;
            // The timer stops itself and resets its counter, so the checks below run once per
            // four-tick cycle.
            Timer59.Enabled = false;
            Label516.Text = "0";
            // Each value of Label8 from "50" down to "25" is paired with one button. A match while
            // that button is enabled stops Timer53 and runs Button158's click handler. The checks
            // are separate ifs, so each one reads Label8 again after any earlier call.
            if (Operators.CompareString(Label8.Text, "50", TextCompare: false) == 0 && Button93.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "49", TextCompare: false) == 0 && Button99.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "48", TextCompare: false) == 0 && Button100.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "47", TextCompare: false) == 0 && Button101.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "46", TextCompare: false) == 0 && Button102.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "45", TextCompare: false) == 0 && Button107.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "44", TextCompare: false) == 0 && Button106.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "43", TextCompare: false) == 0 && Button105.Enabled)
            {
                Timer53.Enabled = false;
                // Only the "43" case also resets Label166 to "0" before the click handler runs.
                Label166.Text = "0";
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "42", TextCompare: false) == 0 && Button104.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "41", TextCompare: false) == 0 && Button103.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "40", TextCompare: false) == 0 && Button117.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "39", TextCompare: false) == 0 && Button116.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "38", TextCompare: false) == 0 && Button113.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "37", TextCompare: false) == 0 && Button112.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "36", TextCompare: false) == 0 && Button114.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "35", TextCompare: false) == 0 && Button108.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "34", TextCompare: false) == 0 && Button111.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "33", TextCompare: false) == 0 && Button110.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "32", TextCompare: false) == 0 && Button109.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "31", TextCompare: false) == 0 && Button123.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "30", TextCompare: false) == 0 && Button122.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "29", TextCompare: false) == 0 && Button121.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "28", TextCompare: false) == 0 && Button120.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "27", TextCompare: false) == 0 && Button119.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "26", TextCompare: false) == 0 && Button118.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            if (Operators.CompareString(Label8.Text, "25", TextCompare: false) == 0 && Button115.Enabled)
            {
                Timer53.Enabled = false;
                Button158_Click(Button158, EventArgs.Empty);
            }
            // This check does not depend on Label8. When Button145 is visible, Button158's handler
            // runs here even if one of the checks above already ran it in this tick.
            if (!Button145.Visible)
                return;
            Timer53.Enabled = false;
            Button158_Click(Button158, EventArgs.Empty);
        }

        private void Timer60_Tick(object sender, EventArgs e)
        {
            // Picks whether the Timer61 blinker runs. The two exact status texts take priority
            // over the state of the timers.
            string text = Label196.Text;
            if (Operators.CompareString(text, "Your device is up to date!", TextCompare: false) == 0)
            {
                // Up to date: the indicator is hidden and the blinking stops.
                Label517.Visible = false;
                Timer61.Enabled = false;
            }
            else if (Operators.CompareString(text, "Your device is updating...", TextCompare: false) == 0)
            {
                // While updating, the blinker runs and Label517's visibility is left to Timer61.
                Timer61.Enabled = true;
            }
            else if (Timer53.Enabled)
            {
                // With no status text match, the blinker keeps running as long as Timer53 or
                // Timer59 is enabled.
                Timer61.Enabled = true;
            }
            else if (Timer59.Enabled)
            {
                Timer61.Enabled = true;
            }
            else
            {
                // Nothing is active, so the blinking stops and the indicator is hidden instead of
                // being left in its last blink state.
                Timer61.Enabled = false;
                Label517.Visible = false;
            }
        }

        private System.Timers.Timer t
        {
            get
            {
                return _t;
            }
            // Synchronized on an instance setter locks on this form during the assignment; the
            // getter takes no lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _t = value;
            }
        }

        private void Timer61_Tick(object sender, EventArgs e)
        {
            // Timer61 is a Windows Forms timer, so the tick already runs on the UI thread and
            // Invoke runs the delegate synchronously.
            Invoke(new MethodInvoker(() =>
            {
                // Label518 cycles through 0, 1, 2, 3. Non-numeric text makes ToInteger throw.
                int num = Conversions.ToInteger(Label518.Text);
                checked
                {
                    num++;
                    num %= 4;
                }
                Label518.Text = num.ToString();
                // Visible on 0 and 2, hidden on 1 and 3, so the indicator toggles each tick: "1"
                // becomes 2 (shown), "2" becomes 3 (hidden), "3" becomes 0 (shown).
                Label517.Visible = num % 2 == 0;
            }));
        }

        private void Label521_TextChanged(object sender, EventArgs e)
        {
            // Continues only when Label522 is exactly "0".
            if (Operators.CompareString(Label522.Text, "0", TextCompare: false) != 0)
                return;
            // This is an ordinal string comparison, not a numeric one: "1", "2" and "10" pass,
            // while "0" returns.
            if (Operators.CompareString(Label521.Text, "1", TextCompare: false) < 0)
                return;
            Button146.TabStop = true;
            // Places the panel at a fixed spot and size, shows it, and raises it above its sibling
            // controls.
            FlowLayoutPanel3.Location = new Point(400, 108);
            FlowLayoutPanel3.Size = new Size(310, 475);
            FlowLayoutPanel3.Visible = true;
            FlowLayoutPanel3.BringToFront();
            Label520.Visible = true;
            // A FlowLayoutPanel lays out its children in index order, so Label350 becomes the
            // second item. SetChildIndex throws ArgumentException if Label350 is not in the panel.
            FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
        }

        private void Button89_Click(object sender, EventArgs e)
        {
            // The window is minimized first; the INI key is then written before the helper process
            // starts.
            WindowState = FormWindowState.Minimized;
            string lpApplicationName = "MAIN";
            string lpKeyName = "WINGETSTART";
            string lpString = "2";
            string text = TextBox2.Text;
            // Writes WINGETSTART=2 in section MAIN of the file whose path is in TextBox2; the
            // by-ref path is copied back into TextBox2 below.
            WritePrivateProfileString(ref lpApplicationName, ref lpKeyName, ref lpString, ref text);
            TextBox2.Text = text;
            // The helper is started from the application's folder. If it is missing, Process.Start
            // throws and nothing here catches it.
            Process.Start(Application.StartupPath + "\\IXRORIO_WINGET.exe");
        }

        private void Button88_MouseDown(object sender, MouseEventArgs e)
        {
            // Left button: closes Forms 2–4, minimizes this form, then shows and brings Form5 to
            // the front.
            if (e.Button == MouseButtons.Left)
            {
                MiroTro.My.MyProject.Forms.Form2.Close();
                MiroTro.My.MyProject.Forms.Form3.Close();
                MiroTro.My.MyProject.Forms.Form4.Close();
                WindowState = FormWindowState.Minimized;
                MiroTro.My.MyProject.Forms.Form5.Show();
                MiroTro.My.MyProject.Forms.Form5.Activate();
            }

            // Any button other than left or right ends here.
            if (e.Button != MouseButtons.Right)
                return;
            try
            {
                MiroTro.My.MyProject.Forms.Form2.Close();
                MiroTro.My.MyProject.Forms.Form3.Close();
                MiroTro.My.MyProject.Forms.Form4.Close();
                var process = new Process();
                // cmd's /k keeps the console open after winget finishes so its output stays
                // visible. The switch is joined directly to the command text.
                process.StartInfo.FileName = "c:\\windows\\system32\\cmd.exe";
                process.StartInfo.Arguments =
                    "/kwinget upgrade --include-pinned --all --accept-source-agreements --accept-package-agreements --include-unknown";
                // The "runas" verb asks for elevation and works only with UseShellExecute set to
                // true.
                process.StartInfo.Verb = "runas";
                process.StartInfo.UseShellExecute = true;
                process.Start();
            }
            catch (Exception ex)
            {
                // Covers a declined elevation prompt or a start failure: the VB error state is
                // recorded and then cleared, so the exception is swallowed without any message.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        private void Button92_Click_1(object sender, EventArgs e)
        {
            // Both install locations are checked on their own, so if both exist, both copies are
            // started.
            if (File.Exists("C:\\Program Files (x86)\\Apple Software Update\\SoftwareUpdate.exe"))
                Process.Start("C:\\Program Files (x86)\\Apple Software Update\\SoftwareUpdate.exe");
            if (File.Exists("C:\\Program Files\\Apple Software Update\\SoftwareUpdate.exe"))
                Process.Start("C:\\Program Files\\Apple Software Update\\SoftwareUpdate.exe");
        }

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                // The components are released only on an explicit dispose and only when they
                // exist.
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                // Being in finally, the base disposal runs even if releasing the components
                // throws.
                base.Dispose(disposing);
            }
        }
    }
}
