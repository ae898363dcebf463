using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Net;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using MiroTro.My;

namespace MiroTro
{
    // The download starters, download watchers, Install All and the updates list, written from their
    // surviving siblings (Button31_Click, the Download_ProgressChanged handlers, Timer24-43, Timer53/59).
    public partial class Form1 : Form
    {
        // Like Button31: the URL and file name come from the data file TextBox1 names, the file goes into
        // the downloads folder the app buttons look in.
        private void DownloadApp(string app, DownloadProgressChangedEventHandler progress)
        {
            try
            {
                Panel6.Visible = false;
                string address = ReadINI("MAIN", app + ".URL", TextBox1.Text);
                string fileName = ReadINI("MAIN", app + ".FILENAME", TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += progress;
                webClient.DownloadFileAsync(new Uri(address), DownloadTargetPath(fileName));
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Button146.TabStop = true;
                FlowLayoutPanel3.Location = new Point(400, 108);
                FlowLayoutPanel3.Size = new Size(310, 475);
                FlowLayoutPanel3.Visible = true;
                FlowLayoutPanel3.BringToFront();
                Label241.Visible = true;
                FlowLayoutPanel3.Controls.SetChildIndex(Label241, 1);
                ProjectData.ClearProjectError();
            }
        }

        private void Button38_Click(object sender, EventArgs e) => DownloadApp("JAVAX86", Download_ProgressChanged4);

        private void Button39_Click(object sender, EventArgs e) => DownloadApp("JAVAX64", Download_ProgressChanged5);

        private void Button40_Click(object sender, EventArgs e) => DownloadApp("CCLEANER", Download_ProgressChanged6);

        private void Button42_Click(object sender, EventArgs e) => DownloadApp("ITUNES", Download_ProgressChanged7);

        private void Button44_Click(object sender, EventArgs e) => DownloadApp("LIBREOFFICE", Download_ProgressChanged8);

        private void Button45_Click(object sender, EventArgs e) => DownloadApp("VLC", Download_ProgressChanged9);

        private void Button46_Click(object sender, EventArgs e) => DownloadApp("FIREFOX", Download_ProgressChanged2);

        private void Button47_Click(object sender, EventArgs e) => DownloadApp("CHROME", Download_ProgressChanged1);

        private void Button50_Click(object sender, EventArgs e) => DownloadApp("EDGE", Download_ProgressChanged);

        private void Button51_Click(object sender, EventArgs e) => DownloadApp("OPENOFFICE", Download_ProgressChanged10);

        private void Button52_Click(object sender, EventArgs e) => DownloadApp(Label82.Text == "64" ? "MSEX64" : "MSEX86", Download_ProgressChanged22);

        private void Button53_Click(object sender, EventArgs e) => DownloadApp("POWERTOYS", Download_ProgressChanged11);

        private void Button54_Click(object sender, EventArgs e) => DownloadApp("PAINTNET", Download_ProgressChanged12);

        private void Button55_Click(object sender, EventArgs e) => DownloadApp("WIN7GAMES", Download_ProgressChanged13);

        private void Button56_Click(object sender, EventArgs e) => DownloadApp("BRAVE", Download_ProgressChanged16);

        private void Button57_Click(object sender, EventArgs e) => DownloadApp("VCREDISTX64", Download_ProgressChanged29);

        // CCleaner (Button8): not installed → the install button, installed → the update button.
        private void Button161_Click(object sender, EventArgs e) => Button104_Click(Button104, EventArgs.Empty);

        private void Button162_Click(object sender, EventArgs e) => Button140_Click(Button140, EventArgs.Empty);

        // Acrobat Reader (Button101 by Label321): the update and the full installer, as the other app buttons.
        private void Button131_Click(object sender, EventArgs e) => InstallAcrobat("ACROBATUPDATE");

        private void Button132_Click(object sender, EventArgs e) => InstallAcrobat("ACROBAT");

        private void InstallAcrobat(string app)
        {
            if (Operators.CompareString(Label427.Text, "2", false) == 0)
            {
                Timer52.Enabled = false;
                Label427.Text = "3";
                return;
            }
            string fileName = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\" + ReadINI("MAIN", app + ".FILENAME", TextBox1.Text);
            Button101.Enabled = false;
            PictureBox45.Image = PictureBox39.Image;
            PictureBox45.Visible = true;
            Label451.Visible = true;
            Panel15.Size = new Size(555, 80);
            if (!MyProject.Computer.FileSystem.FileExists(fileName))
            {
                Label483.Text = "2";
                Label451.Text = "Downloading...";
                ProgressBar35.Visible = true;
                DownloadApp(app, Download_ProgressChanged3);
                Timer23.Enabled = true;
                return;
            }
            Label483.Text = "1";
            Label451.Text = "Updating...";
            if (Operators.CompareString(Label196.Text, "Your device is updating...", false) == 0)
            {
                if (Button158.Enabled)
                    MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                return;
            }
            try
            {
                Label427.Text = Conversions.ToString(Conversions.ToDouble(Label427.Text) + 1.0);
                Process.Start(fileName);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Label408.Text = "1";
                Button101.Enabled = true;
                Timer23.Enabled = false;
                Timer53.Enabled = false;
                Button158.Enabled = true;
                Button159.Enabled = false;
                Button146.TabStop = true;
                FlowLayoutPanel3.Location = new Point(400, 108);
                FlowLayoutPanel3.Size = new Size(310, 475);
                FlowLayoutPanel3.Visible = true;
                FlowLayoutPanel3.BringToFront();
                Panel42.Visible = true;
                Label410.Visible = true;
                Label410.Text = "An error occured trying to install Adobe® Acrobat™ Reader DC, please try again.";
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
        }

        // Visual C++ x86, as its x64 sibling Button123.
        private void Button122_Click(object sender, EventArgs e)
        {
            if (Operators.CompareString(Label444.Text, "2", false) == 0)
            {
                Timer52.Enabled = false;
                Label444.Text = "3";
                return;
            }
            string fileName = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\VC_redistx86.exe";
            Button122.Enabled = false;
            PictureBox62.Image = PictureBox39.Image;
            PictureBox62.Visible = true;
            Label468.Visible = true;
            Panel32.Size = new Size(555, 80);
            if (!MyProject.Computer.FileSystem.FileExists(fileName))
            {
                Label417.Text = "2";
                Label468.Text = "Downloading...";
                ProgressBar52.Visible = true;
                DownloadApp("VCREDISTX86", Download_ProgressChanged30);
                Timer57.Enabled = true;
                return;
            }
            Label417.Text = "1";
            Label468.Text = "Updating...";
            if (Operators.CompareString(Label196.Text, "Your device is updating...", false) == 0)
            {
                if (Button158.Enabled)
                    MessageBox.Show("Your system is installing an update, please wait...", "Northwind Helpdesk");
                return;
            }
            try
            {
                Label444.Text = Conversions.ToString(Conversions.ToDouble(Label444.Text) + 1.0);
                Process.Start(fileName);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Label408.Text = "1";
                Button122.Enabled = true;
                Timer53.Enabled = false;
                Button158.Enabled = true;
                Button159.Enabled = false;
                Button146.TabStop = true;
                FlowLayoutPanel3.Location = new Point(400, 108);
                FlowLayoutPanel3.Size = new Size(310, 475);
                FlowLayoutPanel3.Visible = true;
                FlowLayoutPanel3.BringToFront();
                Panel42.Visible = true;
                Label410.Visible = true;
                Label410.Text = "An error occured trying to install Microsoft® Visual C++ 2017-2026 Redistributable x86, please try again.";
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
        }

        private void Button121_Click(object sender, EventArgs e)
        {
            // Its body is not in the sources (its app is named nowhere: Install All calls it "24").
        }

        private void Button126_Click(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Button29_Click(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Button30_Click(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        // Download watchers, as Timer24-43: 100 % for four ticks, then the app button runs again.
        private void WatchDownload(Timer timer, ProgressBar bar, Label status, Button app, Action click)
        {
            if (bar.Value == 100)
            {
                Label380.Text = Conversions.ToString(Conversions.ToDouble(Label380.Text) + 1.0);
                status.Text = "Checking";
            }
            if (Operators.CompareString(Label380.Text, "4", false) != 0)
                return;
            Label380.Text = "0";
            timer.Enabled = false;
            bar.Value = 0;
            bar.Visible = false;
            app.Enabled = true;
            click();
        }

        private void Timer19_Tick(object sender, EventArgs e) => WatchDownload(Timer19, ProgressBar31, Label456, Button104, () => Button104_Click(Button104, EventArgs.Empty));

        private void Timer20_Tick(object sender, EventArgs e) => WatchDownload(Timer20, ProgressBar32, Label446, Button93, () => Button93_Click(Button93, EventArgs.Empty));

        private void Timer21_Tick(object sender, EventArgs e) => WatchDownload(Timer21, ProgressBar33, Label447, Button99, () => Button99_Click(Button99, EventArgs.Empty));

        private void Timer22_Tick(object sender, EventArgs e) => WatchDownload(Timer22, ProgressBar34, Label450, Button100, () => Button100_Click(Button100, EventArgs.Empty));

        private void Timer23_Tick(object sender, EventArgs e) => WatchDownload(Timer23, ProgressBar35, Label451, Button101, () => Button101_Click(Button101, EventArgs.Empty));

        private void Timer56_Tick(object sender, EventArgs e) => WatchDownload(Timer56, ProgressBar50, Label467, Button123, () => Button123_Click(Button123, EventArgs.Empty));

        private void Timer57_Tick(object sender, EventArgs e) => WatchDownload(Timer57, ProgressBar52, Label468, Button122, () => Button122_Click(Button122, EventArgs.Empty));

        // Install All: Label8 is the step (50 Edge … 25 Defraggler) that Timer53 and Timer59 watch.
        private (Button, Panel)[] InstallAllSteps() => new (Button, Panel)[]
        {
            (Button93, Panel12), (Button99, Panel13), (Button100, Panel14), (Button101, Panel15), (Button102, Panel16),
            (Button107, Panel17), (Button106, Panel18), (Button105, Panel19), (Button104, Panel20), (Button103, Panel21),
            (Button117, Panel22), (Button116, Panel25), (Button113, Panel23), (Button112, Panel24), (Button114, Panel26),
            (Button108, Panel27), (Button111, Panel28), (Button110, Panel29), (Button109, Panel30), (Button123, Panel31),
            (Button122, Panel32), (Button121, Panel33), (Button120, Panel34), (Button119, Panel35), (Button118, Panel36),
            (Button115, Panel37),
        };

        private void Button158_Click(object sender, EventArgs e)
        {
            if (Operators.CompareString(Label196.Text, "Your device is updating...", false) == 0)
            {
                Timer53.Enabled = true;
                return;
            }
            var steps = InstallAllSteps();
            int step = Operators.CompareString(Label8.Text, "0", false) == 0 ? 50 : Conversions.ToInteger(Label8.Text);
            for (; step >= 25; step--)
            {
                var (button, row) = steps[50 - step];
                if (!row.Visible || !button.Enabled)
                    continue;
                Label8.Text = Conversions.ToString(step);
                Timer53.Enabled = true;
                InvokeOnClick(button, EventArgs.Empty);
                return;
            }
            Label8.Text = "0";
            Timer53.Enabled = false;
        }

        private void Button159_Click(object sender, EventArgs e)
        {
            Timer53.Enabled = false;
            Timer59.Enabled = false;
            Label8.Text = "0";
        }

        // The updates list, kept by Button124 itself (a row reads as hidden while its page is): a row leaves it
        // once its installer was started (state "1", its button disabled); a start whose catch enabled the
        // button again failed, and the row is shown as before the click, ready for the next try; a row CheckBox2
        // flags as not offered on this Windows build (Label381-406) is not listed, nor a removal row whose old
        // software is absent (the sign its button reads, else the product's Uninstall entry). Label195 counts
        // the listed rows.
        private readonly HashSet<Panel> installedRows = new HashSet<Panel>();

        private void Button124_Click(object sender, EventArgs e)
        {
            const string Uninstall = "HKEY_LOCAL_MACHINE\\SOFTWARE\\WOW6432Node\\Microsoft\\Windows\\CurrentVersion\\Uninstall\\";
            Func<string, string, Func<bool>> sign = (key, value) => () => MyProject.Computer.Registry.GetValue(key, value, null) != null;
            var rows = new (Button, Panel, Label, Label, Func<bool>, Label, PictureBox)[]
            {
                (Button93, Panel12, Label449, Label381, null, Label446, PictureBox40),
                (Button99, Panel13, Label474, Label382, null, Label447, PictureBox42),
                (Button100, Panel14, Label475, Label383, null, Label450, PictureBox44),
                (Button101, Panel15, Label483, Label384, null, Label451, PictureBox45),
                (Button102, Panel16, Label476, Label385, null, Label452, PictureBox46),
                (Button107, Panel17, Label477, Label386, null, Label453, PictureBox47),
                (Button106, Panel18, Label478, Label387, null, Label454, PictureBox48),
                (Button105, Panel19, Label479, Label388, null, Label455, PictureBox49),
                (Button104, Panel20, Label480, Label389, null, Label456, PictureBox50),
                (Button103, Panel21, Label481, Label390, null, Label457, PictureBox51),
                (Button117, Panel22, Label482, Label391, sign("HKEY_LOCAL_MACHINE\\SOFTWARE\\WOW6432Node\\Macromedia\\FlashPlayerPlugin\\", "UninstallerPath"), Label458, PictureBox52),
                (Button113, Panel23, null, Label392, sign(Uninstall + "Microsoft Edge Beta", "UninstallString"), null, null),
                (Button112, Panel24, null, Label393, sign(Uninstall + "Microsoft Edge Dev", "UninstallString"), null, null),
                (Button116, Panel25, Label499, Label394, sign(Uninstall + "Adobe Flash Player ActiveX", "UninstallString"), Label459, PictureBox53),
                (Button114, Panel26, Label486, Label395, null, Label462, PictureBox56),
                (Button108, Panel27, Label487, Label396, null, Label463, PictureBox57),
                (Button111, Panel28, Label488, Label397, null, Label464, PictureBox58),
                (Button110, Panel29, Label489, Label398, null, Label465, PictureBox59),
                (Button109, Panel30, Label490, Label399, null, Label466, PictureBox60),
                (Button123, Panel31, Label416, Label400, null, Label467, PictureBox61),
                (Button122, Panel32, Label417, Label401, null, Label468, PictureBox62),
                (Button120, Panel34, Label492, Label403, null, Label470, PictureBox64),
                (Button119, Panel35, null, Label404, sign(Uninstall + "Adobe AIR\\", "UninstallString"), null, null),
                (Button118, Panel36, null, Label405, sign(Uninstall + "Adobe Shockwave Player\\", "UninstallString"), null, null),
                (Button115, Panel37, null, Label406, sign(Uninstall + "Defraggler", "UninstallString"), null, null),
            };
            int count = 0;
            foreach (var (button, row, state, optional, present, status, spinner) in rows)
            {
                if (state != null && Operators.CompareString(state.Text, "1", false) == 0)
                {
                    if (!button.Enabled)
                        installedRows.Add(row);
                    else
                    {
                        status.Visible = false;
                        spinner.Visible = false;
                        row.Height = 49;
                    }
                    state.Text = "0";
                }
                bool listed = !installedRows.Contains(row) && Operators.CompareString(optional.Text, "1", false) != 0 && (present == null || present());
                row.Visible = listed;
                if (listed)
                    count++;
            }
            Label195.Text = Conversions.ToString(count);
        }

        // Row states ("1" installing, "2" downloading): while an app installs, Timer14 shows it.
        private static void RowState(Label state, Label status, string app) => status.Text = Operators.CompareString(state.Text, "1", false) == 0 ? app : "";

        private void Label449_TextChanged(object sender, EventArgs e) => RowState(Label449, Label278, "edge");

        private void Label474_TextChanged(object sender, EventArgs e) => RowState(Label474, Label275, "chrome");

        private void Label475_TextChanged(object sender, EventArgs e) => RowState(Label475, Label274, "Firefox Installer");

        private void Label476_TextChanged(object sender, EventArgs e) => RowState(Label476, Label266, "javax86");

        private void Label477_TextChanged(object sender, EventArgs e) => RowState(Label477, Label273, "vlc");

        private void Label478_TextChanged(object sender, EventArgs e) => RowState(Label478, Label272, "libreoffice");

        private void Label479_TextChanged(object sender, EventArgs e) => RowState(Label479, Label270, "itunes");

        private void Label480_TextChanged(object sender, EventArgs e) => RowState(Label480, Label268, "ccleaner");

        private void Label481_TextChanged(object sender, EventArgs e) => RowState(Label481, Label267, "javax64");

        private void Label482_TextChanged(object sender, EventArgs e) => RowState(Label482, Label263, "adobeflashff");

        private void Label483_TextChanged(object sender, EventArgs e) => RowState(Label483, Label264, "adobereader");

        private void Label484_TextChanged(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label485_TextChanged(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label486_TextChanged(object sender, EventArgs e) => RowState(Label486, Label284, "brave");

        private void Label487_TextChanged(object sender, EventArgs e) => RowState(Label487, Label279, "openoffice");

        private void Label488_TextChanged(object sender, EventArgs e) => RowState(Label488, Label283, "windows7games");

        private void Label489_TextChanged(object sender, EventArgs e) => RowState(Label489, Label282, "paint.net");

        private void Label490_TextChanged(object sender, EventArgs e) => RowState(Label490, Label281, "Powertoys_setup");

        private void Label491_TextChanged(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label492_TextChanged(object sender, EventArgs e) => RowState(Label492, Label280, "mse");

        private void Label493_TextChanged(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label494_TextChanged(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label495_TextChanged(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }
    }
}
