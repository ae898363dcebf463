/*
 * Installs, updates or removes desktop applications when their buttons are clicked, and shows each
 * application's progress on its own row of the form. The install handlers share one shape. A
 * hidden counter label ends the click early when it reads "2". An installer already saved in the
 * Desktop's Fabrikam Downloads folder is launched directly; otherwise the row's download handler
 * is called and a timer for that row is started. A failed launch in any install handler runs the
 * same recovery block, which re-enables the button, stops Timer20 and Timer53, starts Timer52 and
 * opens FlowLayoutPanel3 with an error message. Removal handlers show a notice, then run winget or
 * an uninstaller read from the registry, or open the Settings apps page when Label519 reads
 * "Server".
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using MiroTro.My;

namespace MiroTro;

public partial class Form1 : Form
{
    /// <summary>
    /// Handles the LibreOffice row. Label430 is the launch counter, PictureBox48 and Label454 show
    /// the row's status, and Button44_Click with Timer26 carries the download.
    /// </summary>
    private void Button106_Click(object sender, EventArgs e)
    {
        // Label430 keeps a launch count in its text. When it reads exactly "2", the click only
        // stops Timer52 and moves the count to "3", and no installer starts. Any other text falls
        // through, so a later click at "3" launches again and raises the count to "4".
        if (Operators.CompareString(Label430.Text, "2", TextCompare: false) == 0)
        {
            Timer52.Enabled = false;
            Label430.Text = "3";
            return;
        }
        // The installer path is rebuilt from the current user's Desktop on every click. A file
        // saved there earlier is launched instead of downloaded again.
        if (MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\libreoffice.exe"))
        {
            // The button is disabled before anything else, so a second click cannot launch the
            // installer twice while the row shows Updating.... Label478 is set to "1" on this
            // path.
            Button106.Enabled = false;
            Label478.Text = "1";
            // PictureBox39 serves as the shared source image, and its image is reused for this
            // row's status picture.
            PictureBox48.Image = PictureBox39.Image;
            PictureBox48.Visible = true;
            Label454.Visible = true;
            Label454.Text = "Updating...";
            // Panel18 gets the same 555 by 80 size that the download path uses, once the status
            // controls are visible.
            Panel18.Size = new Size(555, 80);
            // While Label196 reports a system update, the click stops here. The button stays
            // disabled and the row keeps reading Updating.... The notice appears only when
            // Button158 is enabled.
            if (Operators.CompareString(Label196.Text, "Your device is updating...", TextCompare: false) == 0)
            {
                if (Button158.Enabled)
                {
                    MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Helpdesk");
                }
                return;
            }
            try
            {
                Label430.Text = Conversions.ToString(Conversions.ToDouble(Label430.Text) + 1.0);
                // The installer runs as its own process. Nothing waits for it to finish, and this
                // handler returns right after starting it.
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\libreoffice.exe");
            }
            catch (Exception projectError)
            {
                // SetProjectError records the exception in the Visual Basic Err object.
                // ClearProjectError at the end of the block resets it, so no error state outlives
                // the handler.
                ProjectData.SetProjectError(projectError);
                Exception ex = projectError;
                // Label408 is set to "1" alongside the control changes that follow. They make
                // Button106 clickable again, stop Timer20 and Timer53, enable Button158 and
                // disable Button159.
                Label408.Text = "1";
                Button106.Enabled = true;
                Timer20.Enabled = false;
                Timer53.Enabled = false;
                Button158.Enabled = true;
                Button159.Enabled = false;
                Button146.TabStop = true;
                // FlowLayoutPanel3 is placed at 400,108 with a size of 310 by 475 and brought to
                // the front, so the error panel sits above the other controls.
                FlowLayoutPanel3.Location = new Point(400, 108);
                FlowLayoutPanel3.Size = new Size(310, 475);
                FlowLayoutPanel3.Visible = true;
                FlowLayoutPanel3.BringToFront();
                Panel42.Visible = true;
                Label410.Visible = true;
                Label410.Text = "An error occured trying to install LibreOffice, please try again.";
                // Setting Label350 to child index 1 puts it second in FlowLayoutPanel3's flow
                // order.
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                // Timer52 is started here. The counter-equals-"2" branch at the top of each
                // install handler stops it again.
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
            // Returning here keeps the download steps below from running once an installer file
            // exists.
            return;
        }
        // No saved installer: the row switches to Downloading..., ProgressBar38 appears, and the
        // download itself is handed to Button44_Click.
        Button106.Enabled = false;
        PictureBox48.Image = PictureBox39.Image;
        PictureBox48.Visible = true;
        Label454.Visible = true;
        Label454.Text = "Downloading...";
        Panel18.Size = new Size(555, 80);
        ProgressBar38.Visible = true;
        // Calling the other click handler directly reuses its download logic without a real click.
        // Timer26 is enabled only after that call returns.
        Button44_Click(Button44, EventArgs.Empty);
        Timer26.Enabled = true;
    }

    /// <summary>
    /// Handles the VLC row with the same flow as Button106_Click. Label429 is the launch counter,
    /// Label477 the path marker, PictureBox47 and Label453 the status, and Button45_Click with
    /// Timer25 the download.
    /// </summary>
    private void Button107_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label429.Text, "2", TextCompare: false) == 0)
        {
            Timer52.Enabled = false;
            Label429.Text = "3";
            return;
        }
        // Checks for vlcmedia.exe in the Desktop's Fabrikam Downloads folder. If it exists, the
        // installer is run in place of a fresh download.
        if (MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\vlcmedia.exe"))
        {
            Button107.Enabled = false;
            Label477.Text = "1";
            PictureBox47.Image = PictureBox39.Image;
            PictureBox47.Visible = true;
            Label453.Visible = true;
            Label453.Text = "Updating...";
            Panel17.Size = new Size(555, 80);
            if (Operators.CompareString(Label196.Text, "Your device is updating...", TextCompare: false) == 0)
            {
                if (Button158.Enabled)
                {
                    MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Helpdesk");
                }
                return;
            }
            try
            {
                // Same rule as the other counters: the value rises before the launch. A
                // non-numeric label text throws into the error block below.
                Label429.Text = Conversions.ToString(Conversions.ToDouble(Label429.Text) + 1.0);
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\vlcmedia.exe");
            }
            catch (Exception projectError)
            {
                ProjectData.SetProjectError(projectError);
                Exception ex = projectError;
                Label408.Text = "1";
                Button107.Enabled = true;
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
                // Only the product name in the message differs from the other install handlers'
                // recovery blocks.
                Label410.Text = "An error occured trying to install VLC® Media Player, please try again.";
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
            return;
        }
        Button107.Enabled = false;
        // Label477 is set to "2" on the download path and to "1" on the update path, so it records
        // which branch the row took.
        Label477.Text = "2";
        PictureBox47.Image = PictureBox39.Image;
        PictureBox47.Visible = true;
        Label453.Visible = true;
        Label453.Text = "Downloading...";
        Panel17.Size = new Size(555, 80);
        ProgressBar37.Visible = true;
        // Button45_Click starts the VLC download, and Timer25 is enabled only after it returns.
        Button45_Click(Button45, EventArgs.Empty);
        Timer25.Enabled = true;
    }

    /// <summary>
    /// Handles the OpenOffice row with the same flow. Label439 counts launches, Label487 marks the
    /// path, PictureBox57 and Label463 show status, and Button51_Click with Timer35 downloads.
    /// </summary>
    private void Button108_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label439.Text, "2", TextCompare: false) == 0)
        {
            Timer52.Enabled = false;
            Label439.Text = "3";
            return;
        }
        if (MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\openoffice.exe"))
        {
            Button108.Enabled = false;
            Label487.Text = "1";
            PictureBox57.Image = PictureBox39.Image;
            PictureBox57.Visible = true;
            Label463.Visible = true;
            Label463.Text = "Updating...";
            Panel27.Size = new Size(555, 80);
            if (Operators.CompareString(Label196.Text, "Your device is updating...", TextCompare: false) == 0)
            {
                if (Button158.Enabled)
                {
                    MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Helpdesk");
                }
                return;
            }
            try
            {
                // The Label439 count rises before the launch, so a failed start still advances it.
                // A count of "2" makes the next click stop Timer52.
                Label439.Text = Conversions.ToString(Conversions.ToDouble(Label439.Text) + 1.0);
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\openoffice.exe");
            }
            catch (Exception projectError)
            {
                ProjectData.SetProjectError(projectError);
                Exception ex = projectError;
                Label408.Text = "1";
                Button108.Enabled = true;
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
                Label410.Text = "An error occured trying to install OpenOffice, please try again.";
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
            return;
        }
        Button108.Enabled = false;
        Label487.Text = "2";
        PictureBox57.Image = PictureBox39.Image;
        PictureBox57.Visible = true;
        Label463.Visible = true;
        Label463.Text = "Downloading...";
        Panel27.Size = new Size(555, 80);
        ProgressBar46.Visible = true;
        Button51_Click(Button51, EventArgs.Empty);
        // Timer35 is switched on after Button51_Click returns, matching the order used by the
        // other rows.
        Timer35.Enabled = true;
    }

    /// <summary>
    /// Handles the PowerToys row. It follows the same steps as the other install handlers and
    /// differs only in how the saved installer is launched.
    /// </summary>
    private void Button109_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label442.Text, "2", TextCompare: false) == 0)
        {
            Timer52.Enabled = false;
            Label442.Text = "3";
            return;
        }
        if (MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\Powertoys_setup.exe"))
        {
            Button109.Enabled = false;
            Label490.Text = "1";
            PictureBox60.Image = PictureBox39.Image;
            PictureBox60.Visible = true;
            Label466.Visible = true;
            Label466.Text = "Updating...";
            Panel30.Size = new Size(555, 80);
            if (Operators.CompareString(Label196.Text, "Your device is updating...", TextCompare: false) == 0)
            {
                if (Button158.Enabled)
                {
                    MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Helpdesk");
                }
                return;
            }
            try
            {
                // Label442 is bumped before the elevated launch. A declined prompt therefore still
                // counts toward the "2" that later stops Timer52.
                Label442.Text = Conversions.ToString(Conversions.ToDouble(Label442.Text) + 1.0);
                // Verb "runas" asks Windows for elevation, and the verb is honoured only because
                // UseShellExecute is true. If the user declines the prompt, Start throws and the
                // catch shows the error panel. "--no_full_ui" is passed to the installer
                // unchanged.
                new Process
                {
                    StartInfo = {
                        FileName = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\Powertoys_setup.exe",
                        Arguments = "--no_full_ui",
                        Verb = "runas",
                        UseShellExecute = true
                    }
                }.Start();
            }
            catch (Exception projectError)
            {
                ProjectData.SetProjectError(projectError);
                Exception ex = projectError;
                Label408.Text = "1";
                Button109.Enabled = true;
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
                Label410.Text = "An error occured trying to install Windows® PowerToys, please try again.";
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
            return;
        }
        Button109.Enabled = false;
        Label490.Text = "2";
        PictureBox60.Image = PictureBox39.Image;
        PictureBox60.Visible = true;
        Label466.Visible = true;
        Label466.Text = "Downloading...";
        Panel30.Size = new Size(555, 80);
        ProgressBar49.Visible = true;
        Button53_Click(Button53, EventArgs.Empty);
        Timer38.Enabled = true;
    }

    /// <summary>
    /// Handles the Paint.NET row. Label441 counts launches, Label489 marks the path, PictureBox59
    /// and Label465 show status, and Button54_Click with Timer37 downloads.
    /// </summary>
    private void Button110_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label441.Text, "2", TextCompare: false) == 0)
        {
            Timer52.Enabled = false;
            Label441.Text = "3";
            return;
        }
        if (MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\paint.net.exe"))
        {
            Button110.Enabled = false;
            Label489.Text = "1";
            PictureBox59.Image = PictureBox39.Image;
            PictureBox59.Visible = true;
            Label465.Visible = true;
            Label465.Text = "Updating...";
            Panel29.Size = new Size(555, 80);
            if (Operators.CompareString(Label196.Text, "Your device is updating...", TextCompare: false) == 0)
            {
                if (Button158.Enabled)
                {
                    MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Helpdesk");
                }
                return;
            }
            try
            {
                // Increments the Label441 launch count before starting paint.net.exe. The count
                // goes up whether or not the start succeeds.
                Label441.Text = Conversions.ToString(Conversions.ToDouble(Label441.Text) + 1.0);
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\paint.net.exe");
            }
            catch (Exception projectError)
            {
                ProjectData.SetProjectError(projectError);
                Exception ex = projectError;
                Label408.Text = "1";
                Button110.Enabled = true;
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
                Label410.Text = "An error occured trying to install Paint.NET®, please try again.";
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
            return;
        }
        Button110.Enabled = false;
        Label489.Text = "2";
        PictureBox59.Image = PictureBox39.Image;
        PictureBox59.Visible = true;
        Label465.Visible = true;
        Label465.Text = "Downloading...";
        Panel29.Size = new Size(555, 80);
        ProgressBar48.Visible = true;
        Button54_Click(Button54, EventArgs.Empty);
        Timer37.Enabled = true;
    }

    /// <summary>
    /// Handles the Windows 7 Games row. Label440 counts launches, Label488 marks the path,
    /// PictureBox58 and Label464 show status, and Button55_Click with Timer36 downloads.
    /// </summary>
    private void Button111_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label440.Text, "2", TextCompare: false) == 0)
        {
            Timer52.Enabled = false;
            Label440.Text = "3";
            return;
        }
        if (MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\Win7Games_setup.exe"))
        {
            Button111.Enabled = false;
            Label488.Text = "1";
            PictureBox58.Image = PictureBox39.Image;
            PictureBox58.Visible = true;
            Label464.Visible = true;
            Label464.Text = "Updating...";
            Panel28.Size = new Size(555, 80);
            if (Operators.CompareString(Label196.Text, "Your device is updating...", TextCompare: false) == 0)
            {
                if (Button158.Enabled)
                {
                    MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Helpdesk");
                }
                return;
            }
            try
            {
                // The Label440 count rises before Win7Games_setup.exe is started. Text that is not
                // a number sends the click straight to the error panel.
                Label440.Text = Conversions.ToString(Conversions.ToDouble(Label440.Text) + 1.0);
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\Win7Games_setup.exe");
            }
            catch (Exception projectError)
            {
                ProjectData.SetProjectError(projectError);
                Exception ex = projectError;
                Label408.Text = "1";
                Button111.Enabled = true;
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
                Label410.Text = "An error occured trying to install Windows® 7 Games, please try again.";
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
            return;
        }
        Button111.Enabled = false;
        Label488.Text = "2";
        PictureBox58.Image = PictureBox39.Image;
        PictureBox58.Visible = true;
        Label464.Visible = true;
        Label464.Text = "Downloading...";
        Panel28.Size = new Size(555, 80);
        ProgressBar47.Visible = true;
        Button55_Click(Button55, EventArgs.Empty);
        Timer36.Enabled = true;
    }

    /// <summary>
    /// When Label519 reads "Server", the handler only opens Settings at the installed-apps page.
    /// Otherwise it warns the user and removes the Edge Dev browser through an elevated winget
    /// call.
    /// </summary>
    private void Button112_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label519.Text, "Server", TextCompare: false) == 0)
        {
            Process.Start("ms-settings:appsfeatures");
            return;
        }
        // The message box is modal, so the uninstall starts only after the user dismisses it.
        MessageBox.Show("Microsoft® Edge Insider Dev Web Browser  is no longer supported by Fabrikam Helpdesk. Fabrikam Helpdesk is removing it from your system.", "Fabrikam Helpdesk");
        try
        {
            // cmd /c runs winget uninstall and closes when winget exits. Runas with
            // UseShellExecute requests elevation. Nothing waits on the process or checks winget's
            // exit code.
            new Process
            {
                StartInfo = {
                    FileName = "c:\\windows\\system32\\cmd.exe",
                    Arguments = "/c winget uninstall Microsoft.Edge.Dev",
                    Verb = "runas",
                    UseShellExecute = true
                }
            }.Start();
        }
        catch (Exception projectError)
        {
            // A declined elevation prompt or a failed start is swallowed: the Err object is set
            // and cleared, and the user sees no message.
            ProjectData.SetProjectError(projectError);
            ProjectData.ClearProjectError();
        }
    }

    /// <summary>
    /// Same steps as Button112_Click, with Microsoft.Edge.Beta as the winget package id.
    /// </summary>
    private void Button113_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label519.Text, "Server", TextCompare: false) == 0)
        {
            Process.Start("ms-settings:appsfeatures");
            return;
        }
        MessageBox.Show("Microsoft® Edge Insider Beta Web Browser is no longer supported by Fabrikam Helpdesk. Fabrikam Helpdesk is removing it from your system.", "Fabrikam Helpdesk");
        try
        {
            new Process
            {
                StartInfo = {
                    FileName = "c:\\windows\\system32\\cmd.exe",
                    Arguments = "/c winget uninstall Microsoft.Edge.Beta",
                    Verb = "runas",
                    UseShellExecute = true
                }
            }.Start();
        }
        catch (Exception projectError)
        {
            ProjectData.SetProjectError(projectError);
            ProjectData.ClearProjectError();
        }
    }

    /// <summary>
    /// Handles the Brave row with the same steps as Button106_Click. It is written as if / else-if
    /// / else instead of early returns, so the catch and the download branch simply reach the end
    /// of the method. Label438 is the launch counter.
    /// </summary>
    private void Button114_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label438.Text, "2", TextCompare: false) == 0)
        {
            Timer52.Enabled = false;
            Label438.Text = "3";
        }
        else if (MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\BraveBrowserSetup.exe"))
        {
            Button114.Enabled = false;
            Label486.Text = "1";
            PictureBox56.Image = PictureBox39.Image;
            PictureBox56.Visible = true;
            Label462.Visible = true;
            Label462.Text = "Updating...";
            Panel26.Size = new Size(555, 80);
            // The system-update check is the only early return left in this handler. It leaves
            // Button114 disabled with the row reading Updating....
            if (Operators.CompareString(Label196.Text, "Your device is updating...", TextCompare: false) == 0)
            {
                if (Button158.Enabled)
                {
                    MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Helpdesk");
                }
                return;
            }
            try
            {
                Label438.Text = Conversions.ToString(Conversions.ToDouble(Label438.Text) + 1.0);
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\BraveBrowserSetup.exe");
            }
            catch (Exception projectError)
            {
                ProjectData.SetProjectError(projectError);
                Exception ex = projectError;
                Label408.Text = "1";
                Button114.Enabled = true;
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
                Label410.Text = "An error occured trying to install Brave® Web Browser, please try again.";
                FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                Timer52.Enabled = true;
                ProjectData.ClearProjectError();
            }
        }
        else
        {
            Button114.Enabled = false;
            Label486.Text = "2";
            PictureBox56.Image = PictureBox39.Image;
            PictureBox56.Visible = true;
            Label462.Visible = true;
            Label462.Text = "Downloading...";
            Panel26.Size = new Size(555, 80);
            ProgressBar45.Visible = true;
            // Button56_Click starts the Brave download, and Timer34 is enabled once it returns.
            Button56_Click(Button56, EventArgs.Empty);
            Timer34.Enabled = true;
        }
    }

    /// <summary>
    /// Before removing Defraggler, writes dfrgui.exe as DSL2 in the MAIN section of the INI file
    /// whose path is in TextBox2. On "Server" machines it skips both steps and opens Settings
    /// instead.
    /// </summary>
    private void Button115_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label519.Text, "Server", TextCompare: false) == 0)
        {
            Process.Start("ms-settings:appsfeatures");
            return;
        }
        MessageBox.Show("Piriform® Software Ltd Defraggler™ hasn't been updated in years. Fabrikam Helpdesk is removing it from your system.", "Fabrikam Helpdesk");
        string section = "MAIN";
        string key = "DSL2";
        string val = "dfrgui.exe";
        string filePath = TextBox2.Text;
        // WritePrivateProfileString takes its arguments by ref, so the path variable is copied
        // back into TextBox2 afterward. The INI entry is written whether or not the winget removal
        // later succeeds.
        WritePrivateProfileString(ref section, ref key, ref val, ref filePath);
        TextBox2.Text = filePath;
        try
        {
            new Process
            {
                StartInfo = {
                    FileName = "c:\\windows\\system32\\cmd.exe",
                    Arguments = "/c winget uninstall Piriform.Defraggler",
                    Verb = "runas",
                    UseShellExecute = true
                }
            }.Start();
        }
        catch (Exception projectError)
        {
            ProjectData.SetProjectError(projectError);
            ProjectData.ClearProjectError();
        }
    }

    /// <summary>
    /// Unlike the other removal buttons, there is no Server check and nothing is removed
    /// automatically. The message gives the manual steps, and Settings opens on the apps page.
    /// </summary>
    private void Button116_Click(object sender, EventArgs e)
    {
        MessageBox.Show("Adobe® Flash™ Player for IE hasn't been updated in years. Fabrikam recommends removing it from your system. Once Installed apps open find Adobe® Flash™ Player for IE click on the ... and click Uninstall.", "Fabrikam Helpdesk");
        Process.Start("ms-settings:appsfeatures-app");
    }

    /// <summary>
    /// Reads the Flash plugin uninstaller path from the 32-bit registry view under WOW6432Node and
    /// runs it elevated with "-uninstall".
    /// </summary>
    private void Button117_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label519.Text, "Server", TextCompare: false) == 0)
        {
            Process.Start("ms-settings:appsfeatures");
            return;
        }
        MessageBox.Show("Adobe® Flash™ Player for Firefox™ hasn't been supported in years. Fabrikam is removing it from your system.", "Fabrikam Helpdesk");
        // GetValue returns the null default when the key or value is absent. The label then ends
        // up empty, Start throws for the missing file name, and the catch swallows it.
        object value = MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\WOW6432Node\\Macromedia\\FlashPlayerPlugin\\", "UninstallerPath", null);
        Label525.Text = Conversions.ToString(value);
        try
        {
            new Process
            {
                StartInfo = {
                    FileName = Label525.Text,
                    Arguments = "-uninstall",
                    Verb = "runas",
                    UseShellExecute = true
                }
            }.Start();
        }
        catch (Exception projectError)
        {
            ProjectData.SetProjectError(projectError);
            ProjectData.ClearProjectError();
        }
    }

    /// <summary>
    /// Runs the UninstallString recorded for Shockwave through Interaction.Shell, which accepts a
    /// whole command line with its arguments, in a minimized window that has focus. There is no
    /// Server check here.
    /// </summary>
    private void Button118_Click(object sender, EventArgs e)
    {
        MessageBox.Show("Adobe® Shockwave™ hasn't been supported in years. Fabrikam is removing it from your system.", "Fabrikam Helpdesk");
        object value = MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Wow6432Node\\Microsoft\\Windows\\CurrentVersion\\Uninstall\\Adobe Shockwave Player\\", "UninstallString", null);
        Label253.Text = Conversions.ToString(value);
        try
        {
            // Any failure to launch, including an empty string from a missing registry value, is
            // absorbed by the catch without telling the user.
            Interaction.Shell(Label253.Text, AppWinStyle.MinimizedFocus);
        }
        catch (Exception projectError)
        {
            ProjectData.SetProjectError(projectError);
            ProjectData.ClearProjectError();
        }
    }

    /// <summary>
    /// Same pattern as Button118_Click for Adobe AIR, but guarded by the Server check. The
    /// uninstall command line is kept in Label254.
    /// </summary>
    private void Button119_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label519.Text, "Server", TextCompare: false) == 0)
        {
            Process.Start("ms-settings:appsfeatures");
            return;
        }
        MessageBox.Show("Adobe® Air™ hasn't been supported in years. Fabrikam is removing it from your system.", "Fabrikam Helpdesk");
        object value = MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\WOW6432Node\\Microsoft\\Windows\\CurrentVersion\\Uninstall\\Adobe AIR\\", "UninstallString", null);
        Label254.Text = Conversions.ToString(value);
        try
        {
            Interaction.Shell(Label254.Text, AppWinStyle.MinimizedFocus);
        }
        catch (Exception projectError)
        {
            ProjectData.SetProjectError(projectError);
            ProjectData.ClearProjectError();
        }
    }

    /// <summary>
    /// Label504 follows the same counter rule: "2" stops Timer52 and moves it to "3". Otherwise
    /// Label82 picks the handler: exact text "64" goes to Button138_Click, and any other text,
    /// including empty, goes to Button139_Click.
    /// </summary>
    private void Button120_Click(object sender, EventArgs e)
    {
        if (Operators.CompareString(Label504.Text, "2", TextCompare: false) == 0)
        {
            Timer52.Enabled = false;
            Label504.Text = "3";
        }
        else if (Operators.CompareString(Label82.Text, "64", TextCompare: false) == 0)
        {
            Button138_Click(Button138, EventArgs.Empty);
        }
        else
        {
            Button139_Click(Button139, EventArgs.Empty);
        }
    }

    /// <summary>
    /// Each tick clicks Button124 in code while Panel3 is visible. Button124_Click therefore
    /// repeats at the timer's interval until Panel3 is hidden or Timer13 is stopped.
    /// </summary>
    private void Timer13_Tick(object sender, EventArgs e)
    {
        if (Panel3.Visible)
        {
            Button124_Click(Button124, EventArgs.Empty);
        }
    }
}
