/*
 * Drives the per-application install rows on the form, plus two polling timers. Each install
 * button's click handler follows the same three-way flow, keyed on label texts that act as shared
 * state. If the row's counter label reads "2", the handler stops Timer52. If an installer file
 * already sits in a download folder on the Desktop, it launches that file. Otherwise it starts a
 * download by calling another button's click handler directly and enabling a timer. While Label196
 * shows the device-updating message, no installer is launched. A failed launch opens the
 * FlowLayoutPanel3 error panel with a message and restarts Timer52.
 */
using System;
using System.Drawing;
using System.Linq;

namespace MiroTro {
    public partial class Form1 : System.Windows.Forms.Form
    {
        /// <summary>
        /// Sets Button96's enabled state from the two count labels on every tick. The four checks
        /// run in order, so the later "&gt;= 1" checks win. For example, Label197 "0" and Label198
        /// "3" first disable the button, then re-enable it at the fourth check. The button ends up
        /// disabled only when neither label compares at or above "1".
        /// </summary>
        private void Timer11_Tick(System.Object sender, System.EventArgs e)
        {
            if (Label197.Text == "0")
                Button96.Enabled = false;
            if (Label198.Text == "0")
                Button96.Enabled = false;
            // CompareString with false compares the strings by character code, not by number. "5"
            // and "10" both compare at or above "1", while "" and "0" compare below it.
            if ((Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Label197.Text, "1", false) >= 0))
                Button96.Enabled = true;
            if ((Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Label198.Text, "1", false) >= 0))
                Button96.Enabled = true;
        }

        /// <summary>
        /// Assigning Text raises TextChanged when the value actually changes, so this click also
        /// runs Label196_TextChanged.
        /// </summary>
        private void Label196_Click(object sender, EventArgs e)
        {
            Label196.Text = "Your device is up to date";
        }

        /// <summary>
        /// Mirrors the status in Label196 onto Button126 and Label307. Only the exact text ending
        /// in "!" counts as up to date; any other text, including the same words without "!", takes
        /// the else branch and re-enables Button126.
        /// </summary>
        private void Label196_TextChanged(object sender, EventArgs e)
        {
            if (Label196.Text == "Your device is up to date!")
            {
                Button126.Enabled = false;
                Label307.Text = "Your device is up to date!";
            }
            else
            {
                Button126.Enabled = true;
                Label307.Text = "Click the Download Updates button to get started";
            }
            // The unqualified Enabled is the form's own property. Whenever Timer45's state differs
            // from it, Timer45 is switched on; when both are already equal, the timer is left as
            // it is.
            if (Timer45.Enabled == Enabled)
            {
            }
            else
                Timer45.Enabled = true;
        }

        /// <summary>
        /// Polls for a running process with the given name and closes this form as soon as at least
        /// one is found. GetProcessesByName returns an empty array when none match, so nothing
        /// happens in that case.
        /// </summary>
        private void Timer12_Tick(System.Object sender, System.EventArgs e)
        {
            var prc_count = System.Diagnostics.Process.GetProcessesByName("SetupIXRORIO");
            if (prc_count.Count() > 0)
                Close();
        }

        private void Button93_Click(System.Object sender, System.EventArgs e)
        {
            // Label424 counts launches: the increment below adds one before each launch attempt.
            // Trace: "1" launches and becomes "2". The next click sees "2", stops Timer52 and sets
            // "3" without launching. The click after that launches again and sets "4".
            if (Label424.Text == "2")
            {
                Timer52.Enabled = false;
                Label424.Text = "3";
            }
            else if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\MicrosoftEdgeSetup.exe"))
            {
                Button93.Enabled = false;
                // Label449 records which path this row took: "1" here when an installer is
                // launched, "2" on the download path below.
                Label449.Text = "1";
                // Reuses PictureBox39's image as the row's status icon instead of loading one.
                PictureBox40.Image = PictureBox39.Image;
                PictureBox40.Visible = true;
                Label446.Visible = true;
                Label446.Text = "Updating...";
                // Grows the row panel to 555 by 80 so the status icon and label fit.
                Panel12.Size = new Size(555, 80);
                // The exact updating text in Label196 blocks the launch. The row stays marked
                // "Updating..." with its button disabled, and the message box appears only while
                // Button158 is enabled.
                if (Label196.Text == "Your device is updating...")
                {
                    if (Button158.Enabled)
                        System.Windows.Forms.MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                }
                else
                {
                    try
                    {
                        Label424.Text = System.Convert.ToString(System.Convert.ToDouble(Label424.Text) + 1);
                        // Process.Start throws when the file cannot be started, which sends
                        // control to the catch that re-enables this row and shows the error panel.
                        System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\MicrosoftEdgeSetup.exe");
                    }
                    catch (Exception ex)
                    {
                        // Label400 is only a local name for the Label408 control; setting its text
                        // to "1" changes Label408 itself.
                        var Label400 = Label408;
                        Label400.Text = "1";
                        // Re-enables the row button so the user can retry after the error. It also
                        // stops Timer20 and Timer53 and swaps which of Button158 and Button159 is
                        // enabled.
                        Button93.Enabled = true;
                        Timer20.Enabled = false;
                        Timer53.Enabled = false;
                        Button158.Enabled = true;
                        Button159.Enabled = false;
                        Button146.TabStop = true;
                        // Places and sizes the error panel at fixed coordinates, then brings it to
                        // the front so it overlays the rest of the form.
                        FlowLayoutPanel3.Location = new Point(400, 108);
                        FlowLayoutPanel3.Size = new Size(310, 475);
                        FlowLayoutPanel3.Visible = true;
                        FlowLayoutPanel3.BringToFront();
                        Panel42.Visible = true;
                        Label410.Visible = true;
                        Label410.Text = "An error occured trying to install Microsoft® Edge Web Browser, please try again.";
                        // Moves Label350 to index 1 in the panel's controls, so the flow layout
                        // draws it second.
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        // Restarts Timer52; the counter branch at the top of this handler is the
                        // one that stops it again.
                        Timer52.Enabled = true;
                    }
                }
            }
            else
            {
                // Download path: the row is flagged "2", its progress bar is shown, and Button50's
                // click handler is called directly to start the download. Timer20 is enabled right
                // after that call.
                Button93.Enabled = false;
                Label449.Text = "2";
                PictureBox40.Image = PictureBox39.Image;
                PictureBox40.Visible = true;
                Label446.Visible = true;
                Label446.Text = "Downloading...";
                Panel12.Size = new Size(555, 80);
                ProgressBar32.Visible = true;
                Button50_Click(Button50, System.EventArgs.Empty);
                Timer20.Enabled = true;
            }
        }

        /// <summary>
        /// Same flow as Button93_Click for another installer. Label423 is the launch counter and
        /// Label474 the path flag. Panel13, ProgressBar33, Button47 and Timer21 serve the download
        /// path.
        /// </summary>
        private void Button99_Click(System.Object sender, System.EventArgs e)
        {
            if (Label423.Text == "2")
            {
                Timer52.Enabled = false;
                Label423.Text = "3";
            }
            else if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\ChromeSetup.exe"))
            {
                Button99.Enabled = false;
                Label474.Text = "1";
                PictureBox42.Image = PictureBox39.Image;
                PictureBox42.Visible = true;
                Label447.Visible = true;
                Label447.Text = "Updating...";
                Panel13.Size = new Size(555, 80);
                if (Label196.Text == "Your device is updating...")
                {
                    if (Button158.Enabled)
                        System.Windows.Forms.MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                }
                else
                {
                    try
                    {
                        // Example trace: "0" becomes "1" and the installer starts; once this reads
                        // "2", the next click takes the Timer52 branch at the top instead of
                        // launching.
                        Label423.Text = System.Convert.ToString(System.Convert.ToDouble(Label423.Text) + 1);
                        System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\ChromeSetup.exe");
                    }
                    catch (Exception ex)
                    {
                        var Label400 = Label408;
                        Label400.Text = "1";
                        Button99.Enabled = true;
                        Timer20.Enabled = false;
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
                        Label410.Text = "An error occured trying to install Google® Chrome Web Browser, please try again.";
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        Timer52.Enabled = true;
                    }
                }
            }
            else
            {
                Button99.Enabled = false;
                Label474.Text = "2";
                PictureBox42.Image = PictureBox39.Image;
                PictureBox42.Visible = true;
                Label447.Visible = true;
                Label447.Text = "Downloading...";
                Panel13.Size = new Size(555, 80);
                ProgressBar33.Visible = true;
                // Starts the download through Button47's handler, then turns on Timer21 for this
                // row.
                Button47_Click(Button47, System.EventArgs.Empty);
                Timer21.Enabled = true;
            }
        }

        /// <summary>
        /// Same flow as Button93_Click. Label426 counts launches, Label475 flags the path, and
        /// Button46 with Timer22 handle the download.
        /// </summary>
        private void Button100_Click(System.Object sender, System.EventArgs e)
        {
            if (Label426.Text == "2")
            {
                Timer52.Enabled = false;
                Label426.Text = "3";
            }
            else if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\Firefox Installer.exe"))
            {
                Button100.Enabled = false;
                Label475.Text = "1";
                PictureBox44.Image = PictureBox39.Image;
                PictureBox44.Visible = true;
                Label450.Visible = true;
                Label450.Text = "Updating...";
                Panel14.Size = new Size(555, 80);
                if (Label196.Text == "Your device is updating...")
                {
                    if (Button158.Enabled)
                        System.Windows.Forms.MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                }
                else
                {
                    try
                    {
                        // Non-numeric text here throws before the launch and routes to the catch,
                        // like a failed Process.Start.
                        Label426.Text = System.Convert.ToString(System.Convert.ToDouble(Label426.Text) + 1);
                        System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\Firefox Installer.exe");
                    }
                    catch (Exception ex)
                    {
                        var Label400 = Label408;
                        Label400.Text = "1";
                        Button100.Enabled = true;
                        Timer20.Enabled = false;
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
                        Label410.Text = "An error occured trying to install Mozilla® Firefox™ Web Browser, please try again.";
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        Timer52.Enabled = true;
                    }
                }
            }
            else
            {
                Button100.Enabled = false;
                Label475.Text = "2";
                PictureBox44.Image = PictureBox39.Image;
                PictureBox44.Visible = true;
                Label450.Visible = true;
                Label450.Text = "Downloading...";
                Panel14.Size = new Size(555, 80);
                ProgressBar34.Visible = true;
                // Starts the download through Button46's handler, then enables Timer22.
                Button46_Click(Button46, System.EventArgs.Empty);
                Timer22.Enabled = true;
            }
        }

        /// <summary>
        /// When Label512 is "1", the handler only offers to open an uninstall screen and then
        /// returns, whatever the answer. Otherwise it forwards to the Button131 or Button132
        /// handler according to the exact text in Label321.
        /// </summary>
        private void Button101_Click(System.Object sender, System.EventArgs e)
        {
            if (Label512.Text == "1")
            {
                // MsgBox blocks until the user picks Yes or No; only Yes opens an uninstall
                // screen.
                if ((Microsoft.VisualBasic.Interaction.MsgBox("Brightline Tech Desk detected you have an old version of Adobe® Acrobat™ Reader installed on your computer. To upgrade to the latest version you need to uninstall all versions of Adobe® Acrobat™ Reader, then click the Show Optional Software checkbox in Brightline Tech Desk. This will show you the Adobe® Acrobat™ Reader install button. When you click the install button Brightline Tech Desk will download and install the latest version of Adobe® Acrobat™ Reader. Would you like to uninstall it?", Microsoft.VisualBasic.MsgBoxStyle.YesNo, "Brightline Tech Desk") == Microsoft.VisualBasic.MsgBoxResult.Yes))
                {
                    // When Label72 equals Label250 or any value in this fixed list, the Windows
                    // Settings apps page opens through its ms-settings URI. Any other value opens
                    // the Control Panel programs applet appwiz.cpl instead.
                    if (Label72.Text == Label250.Text)
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "26200")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "26100")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "22631")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "22621")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "22000")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "20348")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "19045")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "19044")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "19043")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "19042")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "19041")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "18363")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "18362")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "17763")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "17134")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "16299")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "15063")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "14393")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "10586")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else if (Label72.Text == "10240")
                        System.Diagnostics.Process.Start("ms-settings:appsfeatures-app");
                    else
                        System.Diagnostics.Process.Start("appwiz.cpl");
                }
                // Returning here keeps a "1" in Label512 from ever reaching the install dispatch
                // below.
                return;
            }
            // Only these two exact texts dispatch; any other Label321 text makes the click do
            // nothing.
            if (Label321.Text == "Adobe® Acrobat™ Reader DC (Update)")
                Button131_Click(Button131, System.EventArgs.Empty);
            else if (Label321.Text == "Adobe® Acrobat™ Reader DC (Full Install)")
                Button132_Click(Button132, System.EventArgs.Empty);
        }

        /// <summary>
        /// Same flow as Button93_Click. Label428 counts launches, Label476 flags the path, and
        /// Panel16, ProgressBar36, Button38 and Timer24 serve the download.
        /// </summary>
        private void Button102_Click(System.Object sender, System.EventArgs e)
        {
            if (Label428.Text == "2")
            {
                Timer52.Enabled = false;
                Label428.Text = "3";
            }
            else if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\Javax86.exe"))
            {
                Button102.Enabled = false;
                Label476.Text = "1";
                PictureBox46.Image = PictureBox39.Image;
                PictureBox46.Visible = true;
                Label452.Visible = true;
                Label452.Text = "Updating...";
                Panel16.Size = new Size(555, 80);
                if (Label196.Text == "Your device is updating...")
                {
                    if (Button158.Enabled)
                        System.Windows.Forms.MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                }
                else
                {
                    try
                    {
                        // Adds one before launching, so the "2" branch at the top is reached after
                        // the second launch attempt counted here.
                        Label428.Text = System.Convert.ToString(System.Convert.ToDouble(Label428.Text) + 1);
                        System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\Javax86.exe");
                    }
                    catch (Exception ex)
                    {
                        var Label400 = Label408;
                        Label400.Text = "1";
                        Button102.Enabled = true;
                        Timer20.Enabled = false;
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
                        Label410.Text = "An error occured trying to install Oracle® Java™ x86, please try again.";
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        Timer52.Enabled = true;
                    }
                }
            }
            else
            {
                Button102.Enabled = false;
                Label476.Text = "2";
                PictureBox46.Image = PictureBox39.Image;
                PictureBox46.Visible = true;
                Label452.Visible = true;
                Label452.Text = "Downloading...";
                Panel16.Size = new Size(555, 80);
                ProgressBar36.Visible = true;
                // Starts the download through Button38's handler, then enables Timer24.
                Button38_Click(Button38, System.EventArgs.Empty);
                Timer24.Enabled = true;
            }
        }

        /// <summary>
        /// Same flow as Button93_Click, with Label433 as counter and Label481 as path flag, plus
        /// one extra branch ahead of the file check.
        /// </summary>
        private void Button103_Click(System.Object sender, System.EventArgs e)
        {
            if (Label433.Text == "2")
            {
                Timer52.Enabled = false;
                Label433.Text = "3";
            }
            else if (Button145.Visible)
            {
                Button145_Click(Button145, System.EventArgs.Empty);
            }
            else if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\Javax64.exe"))
            {
                Button103.Enabled = false;
                Label481.Text = "1";
                PictureBox51.Image = PictureBox39.Image;
                PictureBox51.Visible = true;
                Label457.Visible = true;
                Label457.Text = "Updating...";
                Panel21.Size = new Size(555, 80);
                if (Label196.Text == "Your device is updating...")
                {
                    if (Button158.Enabled)
                        System.Windows.Forms.MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                }
                else
                {
                    try
                    {
                        // Example: "1" becomes "2" and the installer starts; the next click then
                        // stops Timer52 instead of launching.
                        Label433.Text = System.Convert.ToString(System.Convert.ToDouble(Label433.Text) + 1);
                        System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\Javax64.exe");
                    }
                    catch (Exception ex)
                    {
                        var Label400 = Label408;
                        Label400.Text = "1";
                        Button103.Enabled = true;
                        Timer20.Enabled = false;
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
                        Label410.Text = "An error occured trying to install Oracle® Java™ x64, please try again.";
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        Timer52.Enabled = true;
                    }
                }
            }
            else
            {
                Button103.Enabled = false;
                Label481.Text = "2";
                PictureBox51.Image = PictureBox39.Image;
                PictureBox51.Visible = true;
                Label457.Visible = true;
                Label457.Text = "Downloading...";
                Panel21.Size = new Size(555, 80);
                ProgressBar40.Visible = true;
                // Starts the download through Button39's handler, then enables Timer28.
                Button39_Click(Button39, System.EventArgs.Empty);
                Timer28.Enabled = true;
            }
        }

        /// <summary>
        /// Same flow as Button93_Click, with Label432 as counter and Label480 as path flag. When
        /// Label501 is "1", the click goes to Button140's handler before any file check is made.
        /// </summary>
        private void Button104_Click(System.Object sender, System.EventArgs e)
        {
            if (Label432.Text == "2")
            {
                Timer52.Enabled = false;
                Label432.Text = "3";
            }
            else if (Label501.Text == "1")
            {
                // In this case the row's own launch and download steps are skipped entirely.
                Button140_Click(Button40, System.EventArgs.Empty);
            }
            else if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\ccsetup.exe"))
            {
                Button104.Enabled = false;
                Label480.Text = "1";
                PictureBox50.Image = PictureBox39.Image;
                PictureBox50.Visible = true;
                Label456.Visible = true;
                Label456.Text = "Updating...";
                Panel20.Size = new Size(555, 80);
                if (Label196.Text == "Your device is updating...")
                {
                    if (Button158.Enabled)
                        System.Windows.Forms.MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                }
                else
                {
                    try
                    {
                        // Counter increment as in the other rows; a parse failure goes to the
                        // catch before launching.
                        Label432.Text = System.Convert.ToString(System.Convert.ToDouble(Label432.Text) + 1);
                        System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\ccsetup.exe");
                    }
                    catch (Exception ex)
                    {
                        var Label400 = Label408;
                        Label400.Text = "1";
                        Button104.Enabled = true;
                        Timer20.Enabled = false;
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
                        Label410.Text = "An error occured trying to install CCleaner®, please try again.";
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        Timer52.Enabled = true;
                    }
                }
            }
            else
            {
                Button104.Enabled = false;
                Label480.Text = "2";
                PictureBox50.Image = PictureBox39.Image;
                PictureBox50.Visible = true;
                Label456.Visible = true;
                Label456.Text = "Downloading...";
                Panel20.Size = new Size(555, 80);
                ProgressBar31.Visible = true;
                // Starts the download through Button40's handler, then enables Timer19.
                Button40_Click(Button40, System.EventArgs.Empty);
                Timer19.Enabled = true;
            }
        }

        /// <summary>
        /// Same flow as Button93_Click with Label431 as counter and Label479 as path flag. Two
        /// installer files are checked in order, and the first one found is launched.
        /// </summary>
        private void Button105_Click(System.Object sender, System.EventArgs e)
        {
            if (Label431.Text == "2")
            {
                Timer52.Enabled = false;
                Label431.Text = "3";
            }
            else if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\iTunes64Full.exe"))
            {
                Button105.Enabled = false;
                Label479.Text = "1";
                PictureBox49.Image = PictureBox39.Image;
                PictureBox49.Visible = true;
                Label455.Visible = true;
                Label455.Text = "Updating...";
                Panel19.Size = new Size(555, 80);
                if (Label196.Text == "Your device is updating...")
                {
                    if (Button158.Enabled)
                        System.Windows.Forms.MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                }
                else
                {
                    try
                    {
                        // Only this branch raises Label431. Launches through the second file leave
                        // the counter unchanged, so the "2" check at the top responds only to
                        // launches counted here.
                        Label431.Text = System.Convert.ToString(System.Convert.ToDouble(Label431.Text) + 1);
                        System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\iTunes64Full.exe");
                    }
                    catch (Exception ex)
                    {
                        var Label400 = Label408;
                        Label400.Text = "1";
                        Button105.Enabled = true;
                        Timer20.Enabled = false;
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
                        Label410.Text = "An error occured trying to install Apple® iTunes™, please try again.";
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        Timer52.Enabled = true;
                    }
                }
            }
            else if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\iTunes64.exe"))
            {
                Button105.Enabled = false;
                Label479.Text = "1";
                PictureBox49.Image = PictureBox39.Image;
                PictureBox49.Visible = true;
                Label455.Visible = true;
                Label455.Text = "Updating...";
                Panel19.Size = new Size(555, 80);
                // Unlike the other rows, this message box shows whenever the updating text is
                // present, without checking Button158.
                if (Label196.Text == "Your device is updating...")
                    System.Windows.Forms.MessageBox.Show("Your system is installing an update, please wait...", "Brightline Tech Desk");
                else
                {
                    try
                    {
                        System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\iTunes64.exe");
                    }
                    catch (Exception ex)
                    {
                        // Same error handling as above: Label408 gets "1", the row button is
                        // re-enabled and the error panel is shown.
                        var Label400 = Label408;
                        Label400.Text = "1";
                        Button105.Enabled = true;
                        Timer20.Enabled = false;
                        Button158.Enabled = true;
                        Button159.Enabled = false;
                        Button146.TabStop = true;
                        FlowLayoutPanel3.Location = new Point(400, 108);
                        FlowLayoutPanel3.Size = new Size(310, 475);
                        FlowLayoutPanel3.Visible = true;
                        FlowLayoutPanel3.BringToFront();
                        Panel42.Visible = true;
                        Label410.Visible = true;
                        Label410.Text = "An error occured trying to install Apple® iTunes™, please try again.";
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        Timer52.Enabled = true;
                    }
                }
            }
            else
            {
                // Neither installer file exists, so the row is flagged "2" and the download starts
                // through Button42's handler, with Timer27 enabled afterwards.
                Button105.Enabled = false;
                Label479.Text = "2";
                PictureBox49.Image = PictureBox39.Image;
                PictureBox49.Visible = true;
                Label455.Visible = true;
                Label455.Text = "Downloading...";
                Panel19.Size = new Size(555, 80);
                ProgressBar39.Visible = true;
                Button42_Click(Button42, System.EventArgs.Empty);
                Timer27.Enabled = true;
            }
        }
    }
}
