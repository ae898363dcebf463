using System;
using System.Globalization;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        // Fills what the handlers read and nothing else sets: the shared INI paths, the Windows build and
        // edition, the date format, the OS bitness; then the theme, the support card and the updates list.
        private void Form1_Load(object sender, EventArgs e)
        {
            object commonAppData = My.MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Explorer\\Shell Folders\\", "Common AppData", null);
            TextBox1.Text = Conversions.ToString(commonAppData) + "\\Northwind Tech\\IXRORIO\\IXRORIOData.ini";
            TextBox2.Text = Conversions.ToString(commonAppData) + "\\Northwind Tech\\IXRORIO\\IXRORIOConfig.ini";
            Label72.Text = Conversions.ToString(My.MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion", "CurrentBuild", null));
            string installationType = Conversions.ToString(My.MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion", "InstallationType", null));
            Label519.Text = installationType.StartsWith("Server") ? "Server" : "Client";
            Label244.Text = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern;
            if (Environment.Is64BitOperatingSystem)
                Label82.Text = "64";
            if (Operators.CompareString(ReadINI("MAIN", "DARKMODE", TextBox2.Text), "ON", false) == 0)
                Button137_Click(Button137, EventArgs.Empty);
            Button19_Click(Button19, EventArgs.Empty);
            Button124_Click(Button124, EventArgs.Empty);
        }

        // The companion windows open beside Form1 close with it.
        private void form1_FormClosing(object sender, FormClosingEventArgs e)
        {
            My.MyProject.Forms.Form2.Close();
            My.MyProject.Forms.Form3.Close();
            My.MyProject.Forms.Form4.Close();
            My.MyProject.Forms.Form5.Close();
        }
    }
}
