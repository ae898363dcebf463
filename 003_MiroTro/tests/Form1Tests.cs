using System;
using System.Diagnostics;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Microsoft.Win32;
using MiroTro.My;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace MiroTro.Tests
{
    public partial class Form1Tests
    {
        static readonly string RunDir = Environment.GetEnvironmentVariable("RUN_DIR");
        static readonly string ConfigIni = Path.Combine(RunDir, "ProgramData/Northwind Tech/IXRORIO/IXRORIOConfig.ini");
        static readonly string StandInLog = Environment.GetEnvironmentVariable("STANDIN_LOG");
        static readonly Color Dark = Color.FromArgb(43, 43, 43);

        static bool PumpUntil(Func<bool> done, double seconds)
        {
            var stopAt = DateTime.Now.AddSeconds(seconds);
            while (!done() && DateTime.Now < stopAt)
            {
                Application.DoEvents();
                Thread.Sleep(20);
            }
            return done();
        }

        static void Raise(Control c, string method, EventArgs e) =>
            c.GetType().GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance, null, new[] { e.GetType() }, null).Invoke(c, new object[] { e });

        static void Click(Control c) => Raise(c, "OnClick", EventArgs.Empty);

        static void Seed(string build, string edition)
        {
            using var key = Registry.LocalMachine.CreateSubKey(@"SOFTWARE\Microsoft\Windows NT\CurrentVersion");
            key.SetValue("CurrentBuild", build);
            key.SetValue("InstallationType", edition);
            key.SetValue("UBR", 1234);
        }

        static Form1 Open(string darkMode = "OFF")
        {
            File.WriteAllText(ConfigIni, "[MAIN]\r\nDARKMODE=" + darkMode + "\r\n");
            File.WriteAllText(StandInLog, "");
            var f = new Form1();
            f.Show();
            Application.DoEvents();
            return f;
        }

        static bool ShowsOwnName(Control page) => page.Controls.Cast<Control>().Any(c => c.Visible && (c.Text == c.Name || ShowsOwnName(c)));

        static string Log() { Thread.Sleep(500); return File.ReadAllText(StandInLog); }

        const string Shockwave = @"SOFTWARE\WOW6432Node\Microsoft\Windows\CurrentVersion\Uninstall\Adobe Shockwave Player";
        const string FlashActiveX = @"SOFTWARE\WOW6432Node\Microsoft\Windows\CurrentVersion\Uninstall\Adobe Flash Player ActiveX";

        static readonly string Downloads = Path.Combine(RunDir, "home/Desktop/Fabrikam Downloads");

        // The stand-in web server, and the run's IXRORIOData.ini fetched from it as 002_CALTARIX's Load does.
        static Process DownloadServer()
        {
            var script = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/download-server.py");
            var server = Process.Start(new ProcessStartInfo("python3", "\"" + script + "\" \"" + RunDir + "\"") { UseShellExecute = false, RedirectStandardOutput = true });
            Assert.StartsWith("serving ", server.StandardOutput.ReadLine());
            using (var web = new System.Net.WebClient())
                web.DownloadFile("https://www.brasavio.com/download/ixrorio/ixrorio13/IXRORIOData.ini", Path.Combine(RunDir, "ProgramData/Northwind Tech/IXRORIO/IXRORIOData.ini"));
            return server;
        }

        // Answers the modal MessageBoxes a job shows (Return) until the job is done.
        static void AnsweringMessageBoxes(Action job)
        {
            var done = false;
            var closer = new Thread(() => { while (!done) { Thread.Sleep(400); Process.Start("xdotool", "search --name Helpdesk windowfocus %1 key Return")?.WaitForExit(); } });
            closer.Start();
            try { job(); } finally { done = true; closer.Join(); }
        }

        [Fact]
        public void Program_StartsAndPollersRunCleanly()
        {
            var folder = AppDomain.CurrentDomain.BaseDirectory;
            var info = new ProcessStartInfo("mono", "\"" + Path.Combine(folder, "MiroTro.exe") + "\"") { WorkingDirectory = folder, UseShellExecute = false, RedirectStandardError = true };
            using var program = Process.Start(info);
            var stderr = program.StandardError.ReadToEndAsync();
            Assert.False(program.WaitForExit(12000));
            program.Kill();
            program.WaitForExit(5000);
            Assert.DoesNotContain("Exception", stderr.Result);
        }

        [Fact]
        public void SupportCard_FollowsSeededBuildAndEdition()
        {
            Seed("26100", "Server");
            var f = Open();
            Assert.Equal("26100", f.Label72.Text);
            Assert.EndsWith("v24H2.1234", f.Label100.Text);
            Assert.Matches(@"^Support Ends: [\d,]+ Days \| 10/10/2034$", f.Label130.Text);
            Assert.Same(f.PictureBox3.Image, f.PictureBox2.Image);
            Click(f.Button37);
            Click(f.Button94);
            var log = Log();
            Assert.Contains("opened https://learn.microsoft.com/en-us/lifecycle/products/windows-server-2025", log);
            Assert.Contains("opened https://www.catalog.update.microsoft.com", log);
            f.Close();

            Seed("26100", "Client");
            f = Open();
            Assert.Equal("Support Ended | 10/13/2026", f.Label130.Text);
            Assert.Same(f.PictureBox4.Image, f.PictureBox2.Image);
            Click(f.Button37);
            Assert.Contains("opened https://learn.microsoft.com/en-us/lifecycle/products/windows-11-home-and-pro", Log());
            f.Close();

            var culture = CultureInfo.CurrentCulture;
            CultureInfo.CurrentCulture = new CultureInfo("de-DE");
            try
            {
                Seed("7601", "Client");
                f = Open();
                Assert.Equal("Support Ended | 01/14/2020", f.Label130.Text);
                f.Close();
            }
            finally { CultureInfo.CurrentCulture = culture; }
        }

        [Fact]
        public void LifecycleAndCatalog_OpenTheOlderBuildsPages()
        {
            foreach (var (build, page, search) in new[] { ("19045", "windows-10-home-and-pro", "\n"), ("20348", "windows-server-2022", "/Search.aspx?q=windows%20server%202022"), ("7601", "windows-7", "\n") })
            {
                Seed(build, "Client");
                var f = Open();
                Click(f.Button37);
                Click(f.Button94);
                var log = Log();
                Assert.Contains("opened https://docs.microsoft.com/en-us/lifecycle/products/" + page, log);
                Assert.Contains("opened https://www.catalog.update.microsoft.com" + search, log);
                f.Close();
            }
        }

        [Fact]
        public void DarkMode_WritesSharedIniAndRecoloursForm1AndForm2()
        {
            var f = Open();
            Assert.Equal(Color.White, f.BackColor);
            Click(f.Button97);
            Click(f.Button137);
            Assert.Contains("DARKMODE=ON", File.ReadAllText(ConfigIni));
            Assert.Equal(Dark, f.BackColor);
            Assert.Equal(Dark, MyProject.Forms.Form2.BackColor);
            Assert.Same(f.PictureBox72.Image, f.PictureBox70.Image);
            Assert.Equal("Light Mode", f.Button137.Text);
            Click(f.Button137);
            Assert.Contains("DARKMODE=OFF", File.ReadAllText(ConfigIni));
            Assert.Equal(Color.White, MyProject.Forms.Form2.BackColor);
            Assert.Same(f.PictureBox71.Image, f.PictureBox70.Image);
            f.Close();

            f = Open("ON");
            Assert.Equal(Dark, f.BackColor);
            f.Close();
        }

        [Fact]
        public void CompanionWindows_OpenBesideForm1AndCloseWithIt()
        {
            var f = Open();
            Click(f.Button97);
            var form2 = MyProject.Forms.Form2;
            Assert.True(form2.Visible);
            Assert.Equal(new Point(f.Left + f.Width, f.Top), form2.Location);
            Assert.True(PumpUntil(() => !f.Button97.Enabled, 3));
            Raise(f.Button88, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0));
            var form5 = MyProject.Forms.Form5;
            Assert.True(form5.Visible);
            Assert.True(form2.IsDisposed);
            Click(f.Button98);
            form2 = MyProject.Forms.Form2;
            Assert.True(form2.Visible);
            f.Close();
            Assert.True(form2.IsDisposed && form5.IsDisposed);
        }

        [Fact]
        public void StatusList_OrdersRedThenGreenThenGreyAfterAStatusChanges()
        {
            var f = Open();
            f.PictureBox14.Image = f.PictureBox31.Image;
            f.PictureBox17.Image = f.PictureBox4.Image;
            f.PictureBox18.Image = f.PictureBox3.Image;
            Func<GroupBox, int> at = f.FlowLayoutPanel2.Controls.GetChildIndex;
            f.Label4.Text = "changed";
            Assert.True(PumpUntil(() => at(f.GroupBox15) < at(f.GroupBox16) && at(f.GroupBox16) < at(f.GroupBox12), 5));

            f.Label72.Text = "7601";
            f.CheckBox2.Checked = true;
            Assert.Equal("1", f.Label381.Text);
            f.Label72.Text = "26100";
            f.CheckBox2.Checked = false;
            Assert.Equal("0", f.Label381.Text);
            f.Close();
        }

        [Fact]
        public void Navigation_MenuPagesAndEndOfScan()
        {
            var f = Open();
            Click(f.Button69);
            Assert.True(f.Panel6.Visible);
            Raise(f, "OnMouseClick", new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0));
            Assert.False(f.Panel6.Visible);
            Assert.True(PumpUntil(() => !ShowsOwnName(f.Panel2), 3));
            Click(f.Button125);
            Assert.True(f.Panel3.Visible && !f.Panel2.Visible);
            Assert.False(ShowsOwnName(f.Panel3));
            Click(f.Button127);
            Assert.False(ShowsOwnName(f.FlowLayoutPanel2));
            Click(f.Button130);
            Assert.True(f.Panel2.Visible && !f.Panel3.Visible);
            Click(f.Button78);
            Click(f.Button130);
            Assert.Equal("Panel2", f.GetChildAtPoint(new Point(360, 350), GetChildAtPointSkip.Invisible).Name);
            f.ProgressBar1.Value = 100;
            f.Timer17.Enabled = true;
            Assert.True(PumpUntil(() => f.Label307.Text == "Status: Idle", 3));
            Assert.False(f.Panel2.Visible);
            Assert.Equal(0, f.ProgressBar1.Value);
            f.Close();
        }

        [Fact]
        public void Notifications_ServerChangeNoticeShowsOnceAndDismisses()
        {
            var f = Open();
            File.AppendAllText(ConfigIni, "SERVERCHANGEDECTION.TXT=1\r\n");
            Assert.True(PumpUntil(() => f.Label350.Visible, 3));
            Assert.True(f.FlowLayoutPanel3.Visible);
            Assert.Contains("SERVERCHANGEDECTION.TXT=0", File.ReadAllText(ConfigIni));
            Click(f.Button146);
            Assert.False(f.FlowLayoutPanel3.Visible || f.Label350.Visible);

            f.Timer52.Interval = 200;
            File.WriteAllText(ConfigIni, "[MAIN]\r\nSERVERCHANGEDECTION.TXT=1\r\n");
            Assert.True(PumpUntil(() => f.Label350.Visible, 3));
            Assert.True(PumpUntil(() => !f.Label350.Visible && !f.FlowLayoutPanel3.Visible, 3));
            f.Close();
        }

        [Fact]
        public void BackgroundChecks_PingButtonStateAndSetupClosesTheWindow()
        {
            var f = Open();
            f.Label308.Text = "58";
            Assert.True(PumpUntil(() => f.Label309.Text == "offonline", 5));
            Assert.DoesNotContain(f.Panel2.Controls.Cast<Control>(), c => c != f.Label309 && c.Visible && c.Bounds.IntersectsWith(f.Label309.Bounds));
            Assert.Equal("1", f.Label308.Text);
            f.Label197.Text = "1";
            Assert.True(PumpUntil(() => f.Button96.Enabled, 3));
            f.Label197.Text = "0";
            Assert.True(PumpUntil(() => !f.Button96.Enabled, 3));
            using (var setup = Process.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SetupIXRORIO")))
            {
                Assert.True(PumpUntil(() => f.IsDisposed, 5));
                setup.Kill();
                setup.WaitForExit();
            }
        }

        [Fact]
        public void Links_AskForTheirPages()
        {
            var f = Open();
            Raise(f.LinkLabel1, "OnLinkClicked", new LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links[0]));
            Raise(f.LinkLabel6, "OnLinkClicked", new LinkLabelLinkClickedEventArgs(f.LinkLabel6.Links[0]));
            Click(f.Button63);
            var log = Log();
            Assert.Contains("opened https://downloads.vendor.example/download/ixrorio/changelog.htm", log);
            Assert.Contains("opened https://www.vendor.example/download/changelog.htm", log);
            Assert.Contains("opened https://www.vendor-site.example/go/advanced", log);
            f.Close();
        }

        [Fact]
        public void InstallOneApp_DownloadsThenRunsTheInstaller_RetryLimitAndErrors()
        {
            using var server = DownloadServer();
            try
            {
                if (Directory.Exists(Downloads)) Directory.Delete(Downloads, true);
                var f = Open();
                Click(f.Button125);
                Assert.Equal("18", f.Label195.Text);
                Click(f.Button93);
                Assert.Equal("Downloading...", f.Label446.Text);
                Assert.Equal("2", f.Label449.Text);
                Assert.True(PumpUntil(() => File.ReadAllText(StandInLog).Contains("installed MicrosoftEdgeSetup.exe"), 20));
                Assert.Equal("Updating...", f.Label446.Text);
                Assert.Equal("1", f.Label424.Text);
                Assert.Equal("edge", f.Label278.Text);
                Click(f.Button124);
                Assert.False(f.Panel12.Visible);
                Assert.Equal("17", f.Label195.Text);

                // An installer that fails to start: the error shows, the page is ready again with the row still
                // listed, and the third try is the one the try count stops.
                File.WriteAllText(Path.Combine(Downloads, "ChromeSetup.exe"), "");
                for (var tries = 1; tries <= 2; tries++)
                {
                    Click(f.Button99);
                    Assert.Equal(tries.ToString(), f.Label423.Text);
                    Assert.True(f.Label410.Visible);
                    Assert.Contains("Chrome", f.Label410.Text);
                    Assert.True(PumpUntil(() => f.Label196.Text == "Your device has 17 updates available" && f.Button103.Left == 456 && !f.Label447.Visible, 3));
                    Assert.True(f.Panel13.Visible && f.Button99.Enabled);
                    Assert.Equal("17", f.Label195.Text);
                }
                Click(f.Button99);
                Assert.Equal("3", f.Label423.Text);
                f.TextBox1.Text = Path.Combine(RunDir, "missing.ini");
                Click(f.Button47);
                Assert.True(f.Label241.Visible);
                f.Close();
            }
            finally { server.Kill(); }
        }

        // A fresh start lists 18 rows (no removal row's old software is on this PC): Home counts them, CheckBox2's
        // flags drop the apps not offered on Windows 7 (Flash ActiveX's removal row among them), and a seeded
        // Shockwave lists its removal row.
        [Fact]
        public void UpdatesList_CountsTheListedRows_OptionalAndRemovalRows()
        {
            Seed("7601", "Client");
            var f = Open();
            Assert.Equal("18", f.Label195.Text);
            Assert.True(PumpUntil(() => f.Label196.Text == "Your device has 18 updates available", 3));
            Click(f.Button125);
            Click(f.CheckBox2);
            Assert.True(PumpUntil(() => f.Label195.Text == "15", 3));
            Assert.False(f.Panel12.Visible || f.Panel13.Visible || f.Panel26.Visible || f.Panel36.Visible);
            foreach (var product in new[] { Shockwave, FlashActiveX })
                using (var key = Registry.LocalMachine.CreateSubKey(product))
                    key.SetValue("UninstallString", "Uninstaller.exe /S");
            Click(f.Button124);
            Assert.True(f.Panel36.Visible);
            Assert.False(f.Panel25.Visible);
            Assert.Equal("16", f.Label195.Text);
            f.Close();
            Registry.LocalMachine.DeleteSubKeyTree(Shockwave);
            Registry.LocalMachine.DeleteSubKeyTree(FlashActiveX);
        }

        [Fact]
        public void VcRedistX86_DownloadsInstallsAndLeavesTheList()
        {
            using var server = DownloadServer();
            try
            {
                if (Directory.Exists(Downloads)) Directory.Delete(Downloads, true);
                var f = Open();
                Click(f.Button125);
                Click(f.Button122);
                Assert.Equal("Downloading...", f.Label468.Text);
                Assert.True(PumpUntil(() => File.ReadAllText(StandInLog).Contains("installed VC_redistx86.exe"), 20));
                Assert.True(PumpUntil(() => !f.Panel32.Visible, 3));
                Assert.Equal("17", f.Label195.Text);
                f.Close();
            }
            finally { server.Kill(); }
        }

        [Fact]
        public void InstallAll_FromAFreshStart_InstallsEachListedAppOnceAndEnds()
        {
            using var server = DownloadServer();
            try
            {
                if (Directory.Exists(Downloads)) Directory.Delete(Downloads, true);
                var f = Open();
                Click(f.Button125);
                Click(f.Button158);
                Assert.True(PumpUntil(() => f.Label421.Text == "(Install All Module Running)", 3));
                Assert.True(PumpUntil(() => f.Label421.Text == "(Install All Module Stopped)", 300));
                var installed = File.ReadAllLines(StandInLog).Where(l => l.StartsWith("installed ")).ToList();
                Assert.Equal(18, installed.Count);
                Assert.Equal(installed.Count, installed.Distinct().Count());
                Assert.Equal("0", f.Label195.Text);
                f.Close();
            }
            finally { server.Kill(); }
        }

        [Fact]
        public void InstallAll_ThirdTryReportsAProblem_StopHalts()
        {
            var f = Open();
            Click(f.Button125);
            f.Label426.Text = "3";
            f.Label8.Text = "48";
            f.Timer53.Enabled = true;
            Assert.True(PumpUntil(() => f.Panel43.Visible, 3));
            Assert.Equal("Problem installing Mozilla® Firefox™ Web Browser.", f.Label425.Text);

            f.Timer53.Enabled = true;
            Click(f.Button159);
            Assert.False(f.Timer53.Enabled || f.Timer59.Enabled);
            Assert.Equal("0", f.Label8.Text);
            f.Close();
        }

        [Fact]
        public void RemoveOutdatedSoftware_WingetUninstallersAndFlashRemovalTool()
        {
            using var server = DownloadServer();
            try
            {
                using (var key = Registry.LocalMachine.CreateSubKey(Shockwave))
                    key.SetValue("UninstallString", "ShockwaveUninstaller.exe /S");
                var f = Open();
                AnsweringMessageBoxes(() => { Click(f.Button112); Click(f.Button115); Click(f.Button118); });
                var log = Log();
                Assert.Contains("ran winget uninstall Microsoft.Edge.Dev", log);
                Assert.Contains("ran winget uninstall Piriform.Defraggler", log);
                Assert.Contains("DSL2=dfrgui.exe", File.ReadAllText(ConfigIni));
                Assert.Contains("ran ShockwaveUninstaller.exe /S", log);

                f.Label72.Text = "19045";
                Click(f.Button31);
                Assert.True(PumpUntil(() => f.ProgressBar42.Value == 100, 10));
                Click(f.Button133);
                Assert.True(PumpUntil(() => File.ReadAllText(StandInLog).Contains("installed afpr_2004_20h2_x64_.exe"), 10));

                f.Label519.Text = "Server";
                Click(f.Button113);
                Assert.Contains("opened ms-settings:appsfeatures", Log());
                f.Close();
            }
            finally { server.Kill(); Registry.LocalMachine.DeleteSubKeyTree(Shockwave); }
        }

        [Fact]
        public void WingetUpgradeAllAndDownloadsFolder()
        {
            var f = Open();
            Raise(f.Button88, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0));
            Directory.CreateDirectory(Downloads);
            Assert.True(PumpUntil(() => f.Button85.Enabled, 3));
            Click(f.Button85);
            var log = Log();
            Assert.Contains("ran cmd.exe /kwinget upgrade --include-pinned --all", log);
            Assert.Contains("ran explorer.exe " + f.TextBox4.Text + "\n", log);
            f.Close();
        }
    }
}
