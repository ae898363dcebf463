/*
 * Runs the updates page of the main form, and it keeps its state in control text and visibility
 * rather than in fields. Timer14 polls a set of marker labels that other handlers fill, and turns
 * the first match into the heading (Label196), the status line (Label296) and the placement of
 * Button81. When no marker matches, the count held in Label195 decides the heading instead. The
 * button handlers switch which panel is visible, and Timer17 waits for ProgressBar1 to reach 100
 * before it resets the page and enables the app buttons again. Timer15 steps through two picture
 * states, then opens the side window, and CheckBox2 resets a set of flag labels.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;
namespace MiroTro
{
    public partial class Form1 : System.Windows.Forms.Form
    {
        /// <summary>
        /// Reads the page state on each tick and writes it back to the screen. Only one branch of
        /// the else-if chain runs, so when several marker labels are set at once, the one tested
        /// first decides the status text.
        /// </summary>
        private void Timer14_Tick(object sender, EventArgs e)
        {
            // CompareString with false does a case-sensitive binary compare and returns 0 only on
            // an exact match, so a marker must equal its literal character for character.
            if (Operators.CompareString(Label261.Text, "adobeair", false) == 0)
            {
                // Every "updating" branch follows this same pattern. The heading is pinned at x
                // 356 and Button81 is hidden, so the button stays out of view for as long as any
                // marker is set.
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Removing Adobe® Air™";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label262.Text, "adobeflash", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Removing Adobe® Flash™ Player for IE";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label263.Text, "adobeflashff", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Removing Adobe® Flash™ Player for Firefox™";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label264.Text, "adobereader", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Adobe® Acrobat™ Reader DC";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label265.Text, "adobesw", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Adobe® Shockwave™ Player";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label266.Text, "javax86", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Oracle® Java™ x86";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label267.Text, "javax64", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Oracle® Java™ x64";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label268.Text, "ccleaner", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating CCleaner®";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label268.Text, "ccleaner2", false) == 0)
            {
                // This branch can only be reached when Label268 holds the longer name, because the
                // shorter name was tested first on the same label. Both branches show the same
                // status.
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating CCleaner®";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label269.Text, "defraggler", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Defraggler®";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label270.Text, "itunes", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Apple® iTunes™";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label271.Text, "quicktime", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Apple® QuickTime®";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label272.Text, "libreoffice", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating LibreOffice";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label273.Text, "vlc", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating VLC® Media Player";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label274.Text, "Firefox Installer", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Mozilla® Firefox™ Web Browser";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label275.Text, "chrome", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Google® Chrome Web Browser";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label276.Text, "edgedev", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Microsoft® Edge Insider Dev Web Browser";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label277.Text, "edgebeta", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Microsoft® Edge Insider Beta Web Browser";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label278.Text, "edge", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Microsoft® Edge Web Browser";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label279.Text, "openoffice", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating OpenOffice";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label280.Text, "mse", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Microsoft® Security Essentials";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label281.Text, "Powertoys_setup", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Windows® PowerToys";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label418.Text, "MSVC64", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Microsoft® Visual C++ 2017-2026 Redistributable x64";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label419.Text, "MSVC86", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Microsoft® Visual C++ 2017-2026 Redistributable x86";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label282.Text, "paint.net", false) == 0)         
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Paint.NET®";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label283.Text, "windows7games", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Windows® 7 Games";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label284.Text, "brave", false) == 0)
            {
                Label196.Text = "Your device is updating...";
                Label296.Text = "Status: Updating Brave® Web Browser";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
            }
            else if (Operators.CompareString(Label196.Text, "Your device is up to date", false) == 0)
            {
                // This branch matches the heading only when it is exactly this text with no
                // trailing exclamation mark. The text set in the Label195 "0" branch below ends
                // with one, so it does not match here.
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
                // When CheckBox2 is checked, Label286 keeps whatever text it already had, such as
                // the optional-software heading that CheckBox2_CheckedChanged writes. Only the
                // unchecked case overwrites it.
                if (CheckBox2.Checked)
                    Label296.Text = "Status: Idle";
                else
                {
                    Label286.Text = "No Updates are needed!";
                    Label296.Text = "Status: Idle";
                }
            }
            else if (Operators.CompareString(Label195.Text, "0", false) == 0)
            {
                // A count of "0" in Label195 means nothing is pending. The heading gets its
                // exclamation mark here, and Button130_Click compares against that exact form.
                Label196.Text = "Your device is up to date!";
                Label196.Location = new System.Drawing.Point(356, 16);
                Button81.Visible = false;
                if (CheckBox2.Checked)
                    Label296.Text = "Status: Idle";
                else
                {
                    Label286.Text = "No Updates are needed!";
                    Label296.Text = "Status: Idle";
                }
            }
            else if (Operators.CompareString(Label195.Text, "1", false) == 0)
            {
                // The singular wording is needed, so "1" has its own branch. Any other text
                // reaches the plural branch below.
                Label196.Text = "Your device has 1 update available";
                // While Panel2 or Panel3 is on screen, Button81 stays hidden and the heading stays
                // centred. It only appears when neither panel is showing.
                if (Panel2.Visible)
                {
                    Label196.Location = new System.Drawing.Point(356, 16);
                    Button81.Visible = false;
                }
                else
                {
                    if (Panel3.Visible)
                    {
                        Label196.Location = new System.Drawing.Point(356, 16);
                        Button81.Visible = false;
                    }
                    else
                    {
                        // The heading moves 48 pixels left, from 356 to 308, in the same step that
                        // makes Button81 visible beside it.
                        Label196.Location = new System.Drawing.Point(308, 16);
                        Button81.Visible = true;
                    }
                }
                Label286.Text = "Install your updates";
                Label296.Text = "Status: Idle";
            }
            else
            {
                // The count is inserted as text. For example, a Label195 value of "3" gives "Your
                // device has 3 updates available".
                Label196.Text = "Your device has " + Label195.Text + " updates available";
                Label196.Location = new System.Drawing.Point(308, 16);
                if (Panel2.Visible)
                {
                    Label196.Location = new System.Drawing.Point(356, 16);
                    Button81.Visible = false;
                }
                else
                {
                    if (Panel3.Visible)
                    {
                        Label196.Location = new System.Drawing.Point(356, 16);
                        Button81.Visible = false;
                    }
                    else
                    {
                        Label196.Location = new System.Drawing.Point(308, 16);
                        Button81.Visible = true;
                    }
                }
                Label286.Text = "Install your updates";
                Label296.Text = "Status: Idle";
            }
            // This runs after the chain, so it sees the Label286 text that was just set. With
            // CheckBox2 checked, that text is only present if another handler set it.
            if (Operators.CompareString(Label286.Text, "No Updates are needed!", false) == 0)
            {
                // If any of Panel12 through Panel37 is visible, the block does nothing. The
                // empty-state picture appears only when every one of them is hidden.
                if (Panel12.Visible == true)
                {
                }
                else if (Panel13.Visible == true)
                {
                }
                else if (Panel14.Visible == true)
                {
                }
                else if (Panel15.Visible == true)
                {
                }
                else if (Panel16.Visible == true)
                {
                }
                else if (Panel17.Visible == true)
                {
                }
                else if (Panel18.Visible == true)
                {
                }
                else if (Panel19.Visible == true)
                {
                }
                else if (Panel20.Visible == true)
                {
                }
                else if (Panel21.Visible == true)
                {
                }
                else if (Panel22.Visible == true)
                {
                }
                else if (Panel23.Visible == true)
                {
                }
                else if (Panel24.Visible == true)
                {
                }
                else if (Panel25.Visible == true)
                {
                }
                else if (Panel26.Visible == true)
                {
                }
                else if (Panel27.Visible == true)
                {
                }
                else if (Panel28.Visible == true)
                {
                }
                else if (Panel29.Visible == true)
                {
                }
                else if (Panel30.Visible == true)
                {
                }
                else if (Panel31.Visible == true)
                {
                }
                else if (Panel32.Visible == true)
                {
                }
                else if (Panel33.Visible == true)
                {
                }
                else if (Panel34.Visible == true)
                {
                }
                else if (Panel35.Visible == true)
                {
                }
                else if (Panel36.Visible == true)
                {
                }
                else if (Panel37.Visible == true)
                {
                }
                else
                {
                    // The empty-state picture is shown, and Button158 and Button159 are disabled
                    // because no entries are listed.
                    PictureBox130.Visible = true;
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    // FlowLayoutPanel1 takes the same dark grey as Panel3 when Panel3 has that
                    // exact ARGB value (43, 43, 43). Any other Panel3 colour gives it white.
                    if (Panel3.BackColor == System.Drawing.Color.FromArgb(43, 43, 43))
                        FlowLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(43, 43, 43);
                    else
                        FlowLayoutPanel1.BackColor = System.Drawing.Color.White;
                }
            }

            // This is an ordinal string compare, not a numeric one. "1", "2" and "10" all sort at
            // or after "1", so they hide the picture, while "0" and an empty string sort before it
            // and leave the picture as it is.
            if (!(Operators.CompareString(Label195.Text, "1", false) < 0))
                PictureBox130.Visible = false;
        }

        /// <summary>
        /// Each tick maps the current image to a step number in Label294. Step 3 is reached when
        /// PictureBox4 shares its image object with neither PictureBox26 nor PictureBox25.
        /// </summary>
        private void Timer15_Tick(object sender, EventArgs e)
        {
            // ReferenceEquals compares object identity, so a separately loaded copy of the same
            // picture does not count as a match.
            if (ReferenceEquals(PictureBox26.Image, PictureBox4.Image))
                Label294.Text = "1";
            else if (ReferenceEquals(PictureBox25.Image, PictureBox4.Image))
                Label294.Text = "2";
            else
                Label294.Text = "3";
            // The rest of the handler runs once, when step 3 is reached.
            if (Operators.CompareString(Label294.Text, "3", false) == 0)
            {
                // Stopping the timer first means the window toggle below happens once for each
                // time Timer15 is enabled, not once per tick.
                Timer15.Enabled = false;
                // Label237 serves as a guard. The layout setup runs only while it is hidden, and
                // it is made visible at the end of that setup, so later runs skip it.
                if (Label237.Visible)
                {
                }
                else
                {
                    Button146.TabStop = true;
                    // FlowLayoutPanel3 is placed and sized explicitly at 400,108 and 310 by 475,
                    // then brought in front of the other controls.
                    FlowLayoutPanel3.Location = new System.Drawing.Point(400, 108);
                    FlowLayoutPanel3.Size = new System.Drawing.Size(310, 475);
                    FlowLayoutPanel3.Visible = true;
                    FlowLayoutPanel3.BringToFront();
                    Label237.Visible = true;
                    // SetChildIndex 1 puts Label237 second in the flow order of FlowLayoutPanel3,
                    // directly after the first child.
                    FlowLayoutPanel3.Controls.SetChildIndex(Label237, 1);
                    Panel5.Visible = false;
                }
                FlowLayoutPanel2.Visible = true;
                Button125.Visible = true;
                // Panel8 works as a toggle, and whichever state it had picks which side window is
                // shown. Visible means Form3 is closed and Form2 opens. Hidden means Form2 is
                // closed and Form3 opens.
                if (Panel8.Visible)
                {
                    Panel8.Visible = false;
                    // The width is read before the other form is shown, and the new window is
                    // placed flush against the right edge of this form at the same top position.
                    int PCSwidth = Width;
                    MiroTro.My.MyProject.Forms.Form3.Close();
                    MiroTro.My.MyProject.Forms.Form2.Show();
                    MiroTro.My.MyProject.Forms.Form2.Location = new System.Drawing.Point(Location.X + PCSwidth, Location.Y);
                    // Label422 holds a one-shot request. "1" runs the Button158 click handler
                    // once, and resetting the label to "0" stops it from firing on the next run.
                    if (Operators.CompareString(Label422.Text, "1", false) == 0)
                    {
                        Button158_Click(Button158, System.EventArgs.Empty);
                        Label422.Text = "0";
                    }
                }
                else
                {
                    Panel8.Visible = true;
                    int PCSwidth = Width;
                    MiroTro.My.MyProject.Forms.Form2.Close();
                    MiroTro.My.MyProject.Forms.Form3.Show();
                    MiroTro.My.MyProject.Forms.Form3.Location = new System.Drawing.Point(Location.X + PCSwidth, Location.Y);
                }

                // Button69 is shown whichever way Panel8 toggled.
                Button69.Visible = true;
            }
        }

        /// <summary>
        /// Clicking the Panel8 area only hides Panel6.
        /// </summary>
        private void Panel8_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        /// <summary>
        /// Leaves the list view and returns to Panel3. It hides the list controls, the link labels,
        /// this button itself and Button81.
        /// </summary>
        private void Button125_Click(object sender, EventArgs e)
        {
            Button69.TabStop = false;
            FlowLayoutPanel2.Visible = false;
            Panel8.Visible = false;
            Panel3.Visible = true;
            Panel2.Visible = false;
            Panel6.Visible = false;
            // Button124's click handler is called directly, so its panel setup runs as part of
            // this switch.
            Button124_Click(Button124, System.EventArgs.Empty);
            LinkLabel1.Visible = false;
            LinkLabel2.Visible = false;
            Button125.Visible = false;
            Button81.Visible = false;
        }

        /// <summary>
        /// Polls until ProgressBar1 reports completion, then puts the page back into its idle
        /// state.
        /// </summary>
        private void Timer17_Tick(object sender, EventArgs e)
        {
            // Only exactly 100 triggers the reset. A bar that stops below 100 leaves the timer
            // running and the buttons disabled.
            if (ProgressBar1.Value == 100)
            {
                Label289.Text = "";
                Panel2.Visible = false;
                Label307.Text = "Status: Idle";
                // The page layout is restored through Button124's handler before Button37 takes
                // focus.
                Button124_Click(Button124, System.EventArgs.Empty);
                Button37.Select();
                // These 27 buttons are enabled again together once the run has finished.
                Button50.Enabled = true;
                Button47.Enabled = true;
                Button46.Enabled = true;
                Button35.Enabled = true;
                Button38.Enabled = true;
                Button39.Enabled = true;
                Button40.Enabled = true;
                Button42.Enabled = true;
                Button44.Enabled = true;
                Button45.Enabled = true;
                Button51.Enabled = true;
                Button53.Enabled = true;
                Button54.Enabled = true;
                Button55.Enabled = true;
                Button48.Enabled = true;
                Button49.Enabled = true;
                Button56.Enabled = true;
                Button41.Enabled = true;
                Button31.Enabled = true;
                Button34.Enabled = true;
                Button79.Enabled = true;
                Button36.Enabled = true;
                Button80.Enabled = true;
                Button52.Enabled = true;
                Button57.Enabled = true;
                Button58.Enabled = true;
                Button59.Enabled = true;
                // The timer is stopped and both progress bars are set back to 0, so the next run
                // starts from zero and this reset does not repeat.
                Timer17.Enabled = false;
                ProgressBar1.Value = 0;
                ProgressBar29.Value = 0;
            }
        }

        /// <summary>
        /// Shows the update list view, but only when the fixed data file under ProgramData exists.
        /// If it is missing, the click does nothing.
        /// </summary>
        private void Button127_Click(object sender, EventArgs e)
        {
            if (My.MyProject.Computer.FileSystem.FileExists("C:\\ProgramData\\Northwind Tech\\IXRORIO\\IXRORIOData.ini"))
            {
                FlowLayoutPanel2.Visible = true;
                Panel2.Visible = false;
                Panel3.Visible = false;
                Panel6.Visible = false;
                LinkLabel1.Visible = true;
                LinkLabel2.Visible = true;
                Button125.Visible = true;
            }
        }

        /// <summary>
        /// Needs the same data file as Button127_Click. Without it the click has no effect.
        /// </summary>
        private void Button128_Click(object sender, EventArgs e)
        {
            if (My.MyProject.Computer.FileSystem.FileExists("C:\\ProgramData\\Northwind Tech\\IXRORIO\\IXRORIOData.ini"))
            {
                Panel6.Visible = false;
                Button124_Click(Button124, System.EventArgs.Empty);
                // Panel16 and Panel21 grow from 49 to 80 pixels high when their extra button is
                // visible, which gives that button room.
                if (Button143.Visible == true)
                    Panel16.Size = new System.Drawing.Size(555, 80);
                else
                    Panel16.Size = new System.Drawing.Size(555, 49);
                if (Button145.Visible == true)
                    Panel21.Size = new System.Drawing.Size(555, 80);
                else
                    Panel21.Size = new System.Drawing.Size(555, 49);
                // PictureBox129 is only updated while the heading shows an update in progress.
                if (Operators.CompareString(Label196.Text, "Your device is updating...", false) == 0)
                {
                    // Any visible panel from Panel12 to Panel37, or a visible PictureBox130, hides
                    // PictureBox129. Panel23 is the exception and leaves it as it was.
                    // PictureBox129 is shown only when none of these is visible.
                    if (Panel12.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel13.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel14.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel15.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel16.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel17.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel18.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel19.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel20.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel21.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel22.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel23.Visible == true)
                    {
                    }
                    else if (Panel24.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel25.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel26.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel27.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel28.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel29.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel30.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel31.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel32.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel33.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel34.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel35.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel36.Visible == true)
                        PictureBox129.Visible = false;
                    else if (Panel37.Visible == true)
                        PictureBox129.Visible = false;
                    else if (PictureBox130.Visible == true)
                        PictureBox129.Visible = false;
                    else
                        PictureBox129.Visible = true;
                }
            }
        }

        /// <summary>
        /// The mouse button that is pressed picks the action. Left opens the update list, right
        /// opens a web page, and other buttons do nothing.
        /// </summary>
        private void Button129_MouseDown(object sender, MouseEventArgs e)
            {
            try
            {
                if (e.Button == MouseButtons.Left)
                {
                    // The progress bars are cleared only while Timer3 is stopped, so a run in
                    // progress keeps its displayed progress.
                    if (!Timer3.Enabled)
                    {
                        ProgressBar1.Value = 0;
                        ProgressBar29.Value = 0;
                    }
                    Button69.TabStop = true;
                    FlowLayoutPanel2.Visible = true;
                    Panel2.Visible = false;
                    Panel3.Visible = false;
                    Panel6.Visible = false;
                    LinkLabel1.Visible = true;
                    LinkLabel2.Visible = true;
                    Button125.Visible = true;
                }
                // The address is passed to Process.Start. If it fails, the exception is caught and
                // dropped, and the form stays unchanged.
                if (e.Button == MouseButtons.Right)
                {
                    try
                    {
                        string url = "https://www.samplevendor.example/advancedpreferredsoftware.html";
                        System.Diagnostics.Process.Start(url);
                    }
                    catch (Exception ex)
                    {
                        // SetProjectError followed by ClearProjectError records the exception in
                        // the Visual Basic Err state and then clears it, so the error does not
                        // propagate.
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }
                }
            }
            catch (Exception ex)
            {
                // The outer catch handles exceptions from the left-button path in the same way.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Opens Panel2 and hides Panel3 and Panel6.
        /// </summary>
        private void Button130_Click(object sender, EventArgs e)
        {
            // As in the right-click path, the progress bars are only cleared while Timer3 is
            // stopped.
            if (!Timer3.Enabled)
            {
                ProgressBar1.Value = 0;
                ProgressBar29.Value = 0;
            }
            Panel2.Visible = true;
            Panel3.Visible = false;
            Panel6.Visible = false;
            // Button126 is disabled only when the heading is exactly the "up to date!" text set by
            // Timer14. Any other heading enables it.
            if (Operators.CompareString(Label196.Text, "Your device is up to date!", false) == 0)
                Button126.Enabled = false;
            else
                Button126.Enabled = true;
        }

        /// <summary>
        /// This runs on both checking and unchecking, and the result depends only on Label72.
        /// </summary>
        private void CheckBox2_CheckedChanged(object sender, EventArgs e)
        {
            // Label72 is matched against four literal values. Any of the four sets the flag to
            // "1", and any other text, including an empty string, sets it to "0".
            if (Operators.CompareString(Label72.Text, "9600", false) == 0)
                Label381.Text = "1";
            else if (Operators.CompareString(Label72.Text, "9200", false) == 0)
                Label381.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7601", false) == 0)
                Label381.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7600", false) == 0)
                Label381.Text = "1";
            else
                Label381.Text = "0";

            // Label382, Label393, Label394 and Label395 are set by the same four-value test, so
            // all five of these flags always end up equal.
            if (Operators.CompareString(Label72.Text, "9600", false) == 0)
                Label382.Text = "1";
            else if (Operators.CompareString(Label72.Text, "9200", false) == 0)
                Label382.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7601", false) == 0)
                Label382.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7600", false) == 0)
                Label382.Text = "1";
            else
                Label382.Text = "0";
                
            if (Operators.CompareString(Label72.Text, "9600", false) == 0)
                Label393.Text = "1";
            else if (Operators.CompareString(Label72.Text, "9200", false) == 0)
                Label393.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7601", false) == 0)
                Label393.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7600", false) == 0)
                Label393.Text = "1";
            else
                Label393.Text = "0";

            if (Operators.CompareString(Label72.Text, "9600", false) == 0)
                Label394.Text = "1";
            else if (Operators.CompareString(Label72.Text, "9200", false) == 0)
                Label394.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7601", false) == 0)
                Label394.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7600", false) == 0)
                Label394.Text = "1";
            else
                Label394.Text = "0";

            if (Operators.CompareString(Label72.Text, "9600", false) == 0)
                Label395.Text = "1";
            else if (Operators.CompareString(Label72.Text, "9200", false) == 0)
                Label395.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7601", false) == 0)
                Label395.Text = "1";
            else if (Operators.CompareString(Label72.Text, "7600", false) == 0)
                Label395.Text = "1";
            else
                Label395.Text = "0";
              
            // The 21 flag labels from Label383 to Label392 and from Label396 to Label406 are set
            // to "0" whatever Label72 holds.
            Label383.Text = "0";
            Label384.Text = "0";
            Label385.Text = "0";
            Label386.Text = "0";
            Label387.Text = "0";
            Label388.Text = "0";
            Label389.Text = "0";
            Label390.Text = "0";
            Label391.Text = "0";
            Label392.Text = "0";
            Label396.Text = "0";
            Label397.Text = "0";
            Label398.Text = "0";
            Label399.Text = "0";
            Label400.Text = "0";
            Label401.Text = "0";
            Label402.Text = "0";
            Label403.Text = "0";
            Label404.Text = "0";
            Label405.Text = "0";
            Label406.Text = "0";
            // This heading text is not "No Updates are needed!", so the next Timer14 tick skips
            // its empty-list block unless the text changes first.
            Label286.Text = "List of Optional Software";
            Panel6.Visible = false;
            // Timer53 is stopped each time the checkbox changes.
            Timer53.Enabled = false;
        }
    }
}
