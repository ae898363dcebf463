/*
 * Keeps two radio buttons exclusive, starts or downloads a setup program, and reorders the status
 * group boxes in FlowLayoutPanel2 on Form1. A TextChanged on any of the even-numbered labels
 * Label2 to Label34 starts Timer45 while the form is enabled. Timer45 counts its ticks in
 * Label316, and on the second tick it stops itself and calls Button141_Click. Button141_Click then
 * moves each group box according to which of three reference images, held by PictureBox4,
 * PictureBox31 and PictureBox3, its paired picture box currently shows. State is shared only
 * through control properties: label texts act as counters and flags, and images are matched by
 * object identity.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using Microsoft.Win32;
using System.ServiceProcess;
using MiroTro.My;
using MiroTro.My.Resources;
using System.Diagnostics;
using System.Drawing;
using System.Net.Sockets;
using System.Threading.Tasks;
using System.Net.Http;
using Application = System.Windows.Forms.Application;
using Button = System.Windows.Forms.Button;
using MessageBox = System.Windows.Forms.MessageBox;
using System.Drawing.Printing;
using Microsoft.Win32.TaskScheduler;
using System.Media;
using Renci.SshNet;
using System.Timers;
using System.Management;
using System.Runtime.CompilerServices;
using System.Diagnostics.Eventing.Reader;
using ProcessStartInfo = System.Diagnostics.ProcessStartInfo;
using System.Security.Cryptography;
using System.Threading.Channels;
using System.Collections.Immutable;
using System.Security.Cryptography.X509Certificates;

namespace MiroTro
{
    public partial class Form1 : Form
    {

        /// <summary>
        /// Clears RadioButton2 whenever RadioButton1 becomes checked, so this handler never leaves
        /// both checked together.
        /// </summary>
        private void RadioButton1_CheckedChanged(Object sender, EventArgs e)
        {
            // Only the first branch changes another control. The else branch runs only when
            // RadioButton1 is unchecked, so its assignment leaves RadioButton1 as it already is.
            if (this.RadioButton1.Checked)
                RadioButton2.Checked = false;
            else if (this.RadioButton2.Checked)
                RadioButton1.Checked = false;
        }

        /// <summary>
        /// Runs the setup executable if it is already on disk, and otherwise starts a download.
        /// Both branches first disable Button104, copy the busy image from PictureBox39 into
        /// PictureBox50, show a status text in Label456 and widen Panel20 to 555 by 80. Label480
        /// records the branch taken: "1" for running the installer, "2" for downloading.
        /// </summary>
        private void Button140_Click(Object sender, EventArgs e)
        {
            // The path is the user's desktop folder plus a fixed subfolder and file name. The
            // launch below builds the identical string, so the existence check and the started
            // file are the same.
            if (MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\ccsetup2.exe") == true)
            {
                Button104.Enabled = false;
                Label480.Text = "1";
                // Assigning the Image object itself makes both picture boxes share one instance
                // rather than holding separate copies.
                PictureBox50.Image = PictureBox39.Image;
                PictureBox50.Visible = true;
                Label456.Visible = true;
                Label456.Text = "Updating...";
                Panel20.Size = new Size(555, 80);

                // When Label196 shows the updating message, the user only gets a message box.
                // Nothing is launched, and the busy indicators set above stay in place.
                if (Label196.Text == "Your device is updating...")
                    MessageBox.Show("Your system is installing an update, please wait...", "Northwind Helpdesk");
                else
                {
                    try
                    {
                        // Start only launches the program and returns. This method does not wait
                        // for the program to exit and does not clear the busy state on success.
                        var process1 = new Process();
                        {
                            var withBlock = process1;
                            withBlock.StartInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\ccsetup2.exe";
                            withBlock.Start();
                        }
                    }
                    catch (Exception ex)
                    {
                        // Reached when Start throws, for example when the file is gone between the
                        // existence check and the launch, or the launch is refused. The handler
                        // re-enables Button104, stops Timer20 and Timer53, enables Button158 and
                        // disables Button159. It then shows the error text in FlowLayoutPanel3 at
                        // a fixed position and size, while PictureBox50 and Label456 keep their
                        // busy display.
                        Label408.Text = "1";
                        Button104.Enabled = true;
                        Timer20.Enabled = false;
                        Timer53.Enabled = false;
                        Button158.Enabled = true;
                        Button159.Enabled = false;
                        Button146.TabStop = true;
                        FlowLayoutPanel3.Location = new Point(400, 108);
                        FlowLayoutPanel3.Size = new Size(310, 475);
                        FlowLayoutPanel3.Visible = true;
                        // BringToFront raises FlowLayoutPanel3 above its siblings in z-order, so
                        // the error panel is not hidden behind other controls at the same
                        // location.
                        FlowLayoutPanel3.BringToFront();
                        Panel42.Visible = true;
                        Label410.Visible = true;
                        Label410.Text = "An error occured trying to install CCleaner®, please try again.";
                        // Index 1 places Label350 second among FlowLayoutPanel3's controls, so the
                        // flow layout puts it right after the control at index 0. Timer52 is then
                        // started with the error panel already visible.
                        FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
                        Timer52.Enabled = true;
                    }
                }
            }
            else
            {
                // The download path sets the same busy indicators, but shows "Downloading..." and
                // also reveals ProgressBar31.
                Button104.Enabled = false;
                Label480.Text = "2";
                PictureBox50.Image = PictureBox39.Image;
                PictureBox50.Visible = true;
                Label456.Visible = true;
                Label456.Text = "Downloading...";
                Panel20.Size = new Size(555, 80);
                ProgressBar31.Visible = true;
                // Button40's Click handler is called directly, with Button40 as sender and empty
                // event data, so the download logic runs without a real click. The progress bar is
                // made visible before this call so it is showing while that handler runs.
                Button40_Click(Button40, new EventArgs());
                // Timer19 is enabled only after Button40_Click has returned.
                Timer19.Enabled = true;
            }
        }

        /// <summary>
        /// Reorders the group boxes inside FlowLayoutPanel2 by status. Each group box has a paired
        /// picture box, for example PictureBox14 with GroupBox12. A group is moved only when its
        /// picture box holds the very same Image object as PictureBox4, PictureBox31 or
        /// PictureBox3. ReferenceEquals ignores equal-looking copies, so status images must be
        /// assigned by sharing those instances. A group whose image matches none of the three is
        /// never moved directly, though it shifts as other groups move around it.
        /// </summary>
        private void Button141_Click(Object sender, EventArgs e)
        {

            // First pass: groups showing PictureBox4's image get indices 2 upward, in list order.
            // Each SetChildIndex takes the control out of its slot and reinserts it, shifting the
            // controls in between. The final layout therefore comes from the whole sequence of
            // calls, not from any single index.
            if (ReferenceEquals(PictureBox14.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox12, 2);
            if (ReferenceEquals(PictureBox17.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox15, 3);
            if (ReferenceEquals(PictureBox18.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox16, 4);
            if (ReferenceEquals(PictureBox9.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox7, 5);
            if (ReferenceEquals(PictureBox29.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox27, 6);
            if (ReferenceEquals(PictureBox26.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox24, 7);
            if (ReferenceEquals(PictureBox25.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox23, 8);
            if (ReferenceEquals(PictureBox24.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox22, 9);
            if (ReferenceEquals(PictureBox20.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox18, 10);
            if (ReferenceEquals(PictureBox19.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox17, 11);
            if (ReferenceEquals(PictureBox22.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox20, 12);
            if (ReferenceEquals(PictureBox13.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox11, 13);
            if (ReferenceEquals(PictureBox6.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox4, 14);
            if (ReferenceEquals(PictureBox7.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox5, 15);
            if (ReferenceEquals(PictureBox8.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox6, 16);
            if (ReferenceEquals(PictureBox5.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox2, 17);
            if (ReferenceEquals(PictureBox30.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox28, 18);
            if (ReferenceEquals(PictureBox27.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox25, 19);
            if (ReferenceEquals(PictureBox28.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox26, 20);
            if (ReferenceEquals(PictureBox21.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox19, 21);
            if (ReferenceEquals(PictureBox1.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox3, 22);
            if (ReferenceEquals(PictureBox10.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox8, 23);
            if (ReferenceEquals(PictureBox11.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox9, 24);
            if (ReferenceEquals(PictureBox12.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox10, 25);

            // Second PictureBox4 pass, with indices 26 to 49 and the groups visited in a slightly
            // different order. WinForms puts a control given an index at or past the collection's
            // count in the last position. With fewer controls than the index, these calls
            // therefore send matching groups to the end one after another.
            if (ReferenceEquals(PictureBox14.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox12, 26);
            if (ReferenceEquals(PictureBox17.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox15, 27);
            if (ReferenceEquals(PictureBox18.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox16, 28);
            if (ReferenceEquals(PictureBox29.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox27, 29);
            if (ReferenceEquals(PictureBox26.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox24, 30);
            if (ReferenceEquals(PictureBox25.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox23, 31);
            if (ReferenceEquals(PictureBox24.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox22, 32);
            if (ReferenceEquals(PictureBox20.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox18, 33);
            if (ReferenceEquals(PictureBox22.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox20, 34);
            if (ReferenceEquals(PictureBox13.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox11, 35);
            if (ReferenceEquals(PictureBox19.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox17, 36);
            if (ReferenceEquals(PictureBox6.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox4, 37);
            if (ReferenceEquals(PictureBox7.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox5, 38);
            if (ReferenceEquals(PictureBox8.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox6, 39);
            if (ReferenceEquals(PictureBox9.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox7, 40);
            if (ReferenceEquals(PictureBox5.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox2, 41);
            if (ReferenceEquals(PictureBox30.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox28, 42);
            if (ReferenceEquals(PictureBox27.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox25, 43);
            if (ReferenceEquals(PictureBox28.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox26, 44);
            if (ReferenceEquals(PictureBox21.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox19, 45);
            if (ReferenceEquals(PictureBox1.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox3, 46);
            if (ReferenceEquals(PictureBox10.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox8, 47);
            if (ReferenceEquals(PictureBox11.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox9, 48);
            if (ReferenceEquals(PictureBox12.Image, PictureBox4.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox10, 49);

            // PictureBox31 pass with indices 27 to 50. It runs after both PictureBox4 passes, so
            // groups with PictureBox31's image are moved after the PictureBox4 groups have been
            // placed.
            if (ReferenceEquals(PictureBox14.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox12, 27);
            if (ReferenceEquals(PictureBox17.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox15, 28);
            if (ReferenceEquals(PictureBox18.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox16, 29);
            if (ReferenceEquals(PictureBox29.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox27, 30);
            if (ReferenceEquals(PictureBox26.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox24, 31);
            if (ReferenceEquals(PictureBox25.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox23, 32);
            if (ReferenceEquals(PictureBox24.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox22, 33);
            if (ReferenceEquals(PictureBox20.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox18, 34);
            if (ReferenceEquals(PictureBox22.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox20, 35);
            if (ReferenceEquals(PictureBox19.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox17, 36);
            if (ReferenceEquals(PictureBox13.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox11, 37);
            if (ReferenceEquals(PictureBox6.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox4, 38);
            if (ReferenceEquals(PictureBox7.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox5, 39);
            if (ReferenceEquals(PictureBox8.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox6, 40);
            if (ReferenceEquals(PictureBox9.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox7, 41);
            if (ReferenceEquals(PictureBox5.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox2, 42);
            if (ReferenceEquals(PictureBox30.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox28, 43);
            if (ReferenceEquals(PictureBox27.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox25, 44);
            if (ReferenceEquals(PictureBox28.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox26, 45);
            if (ReferenceEquals(PictureBox21.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox19, 46);
            if (ReferenceEquals(PictureBox1.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox3, 47);
            if (ReferenceEquals(PictureBox10.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox8, 48);
            if (ReferenceEquals(PictureBox11.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox9, 49);
            if (ReferenceEquals(PictureBox12.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox10, 50);

            // PictureBox3 pass with indices 51 to 74. Example: if the panel holds 30 controls,
            // every index here becomes 29. If GroupBox12 and GroupBox7 both match, GroupBox12 is
            // moved to 29, then GroupBox7 is moved to 29 and pushes GroupBox12 to 28. Matching
            // groups thus end at the bottom in the order they were visited.
            if (ReferenceEquals(PictureBox14.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox12, 51);
            if (ReferenceEquals(PictureBox17.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox15, 52);
            if (ReferenceEquals(PictureBox18.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox16, 53);
            if (ReferenceEquals(PictureBox9.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox7, 54);
            if (ReferenceEquals(PictureBox29.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox27, 55);
            if (ReferenceEquals(PictureBox26.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox24, 56);
            if (ReferenceEquals(PictureBox25.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox23, 57);
            if (ReferenceEquals(PictureBox24.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox22, 58);
            if (ReferenceEquals(PictureBox20.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox18, 59);
            if (ReferenceEquals(PictureBox19.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox17, 60);
            if (ReferenceEquals(PictureBox22.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox20, 61);
            if (ReferenceEquals(PictureBox13.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox11, 62);
            if (ReferenceEquals(PictureBox6.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox4, 63);
            if (ReferenceEquals(PictureBox7.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox5, 64);
            if (ReferenceEquals(PictureBox8.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox6, 65);
            if (ReferenceEquals(PictureBox5.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox2, 66);
            if (ReferenceEquals(PictureBox30.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox28, 67);
            if (ReferenceEquals(PictureBox27.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox25, 68);
            if (ReferenceEquals(PictureBox28.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox26, 69);
            if (ReferenceEquals(PictureBox21.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox19, 70);
            if (ReferenceEquals(PictureBox1.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox3, 71);
            if (ReferenceEquals(PictureBox10.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox8, 72);
            if (ReferenceEquals(PictureBox11.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox9, 73);
            if (ReferenceEquals(PictureBox12.Image, PictureBox3.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox10, 74);

            // The PictureBox31 pass repeats after the PictureBox3 pass with the same indices 27 to
            // 50. These are the last moves the method makes: groups with PictureBox3's image are
            // not moved again, only shifted by these insertions.
            if (ReferenceEquals(PictureBox14.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox12, 27);
            if (ReferenceEquals(PictureBox17.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox15, 28);
            if (ReferenceEquals(PictureBox18.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox16, 29);
            if (ReferenceEquals(PictureBox29.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox27, 30);
            if (ReferenceEquals(PictureBox26.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox24, 31);
            if (ReferenceEquals(PictureBox25.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox23, 32);
            if (ReferenceEquals(PictureBox24.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox22, 33);
            if (ReferenceEquals(PictureBox20.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox18, 34);
            if (ReferenceEquals(PictureBox19.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox17, 35);
            if (ReferenceEquals(PictureBox22.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox20, 36);
            if (ReferenceEquals(PictureBox13.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox11, 37);
            if (ReferenceEquals(PictureBox6.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox4, 38);
            if (ReferenceEquals(PictureBox7.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox5, 39);
            if (ReferenceEquals(PictureBox8.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox6, 40);
            if (ReferenceEquals(PictureBox9.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox7, 41);
            if (ReferenceEquals(PictureBox5.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox2, 42);
            if (ReferenceEquals(PictureBox30.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox28, 43);
            if (ReferenceEquals(PictureBox27.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox25, 44);
            if (ReferenceEquals(PictureBox28.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox26, 45);
            if (ReferenceEquals(PictureBox21.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox19, 46);
            if (ReferenceEquals(PictureBox1.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox3, 47);
            if (ReferenceEquals(PictureBox10.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox8, 48);
            if (ReferenceEquals(PictureBox11.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox9, 49);
            if (ReferenceEquals(PictureBox12.Image, PictureBox31.Image))
                FlowLayoutPanel2.Controls.SetChildIndex(GroupBox10, 50);

        }

        /// <summary>
        /// Counts Timer45 ticks in Label316, stored as text. Starting from "0", the first tick
        /// writes "1" and the second writes "2". At "2" the timer is stopped, the count reset and
        /// the reorder run once. The reorder therefore comes two Timer45 intervals after a label
        /// change starts the timer.
        /// </summary>
        private void Timer45_Tick(Object sender, EventArgs e)
        {
            Label316.Text = Conversions.ToString(Conversions.ToDouble(Label316.Text) + 1.0);

            // The comparison is on the exact text, so only a count that reads exactly "2" triggers
            // the reorder.
            if (Label316.Text == "2")
            {
                // The timer is stopped and the counter reset before Button141_Click runs, so a
                // label change made during the reorder can start a fresh count from zero.
                Timer45.Enabled = false;
                Label316.Text = "0";
                Button141_Click(Button141, new EventArgs());
            }
        }

        /// <summary>
        /// Starts the delayed reorder when Label2's text changes, by comparing Timer45.Enabled with
        /// the form's own Enabled. Form enabled and timer stopped differ, so the timer starts. Form
        /// enabled and timer running are equal, so nothing happens and the count in Label316
        /// carries on. Form disabled and timer stopped are equal, so no reorder is scheduled while
        /// the form is disabled. Form disabled and timer running differ, and setting Enabled to
        /// true leaves the running timer as it is.
        /// </summary>
        private void Label2_TextChanged(System.Object sender, System.EventArgs e)
        {
            // A running timer is not restarted and Label316 is not reset, so several label changes
            // within two ticks lead to one reorder rather than one per change.
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label4 uses the same Enabled comparison as Label2, so its text changes join any reorder
        /// already pending.
        /// </summary>
        private void Label4_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label6 follows the same rule: it starts Timer45 only when the form is enabled and the
        /// timer is stopped.
        /// </summary>
        private void Label6_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// A change to Label8 schedules the reorder in the same way, and does nothing while the
        /// form is disabled and the timer is stopped.
        /// </summary>
        private void Label8_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label10's handler matches the others, so an edit here does not delay a reorder that is
        /// already counting.
        /// </summary>
        private void Label10_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label12 shares the comparison; with the form enabled and Timer45 already running, the
        /// count continues unchanged.
        /// </summary>
        private void Label12_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label14 starts the two-tick delay only if no count is already running and the form is
        /// enabled.
        /// </summary>
        private void Label14_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label16 behaves like Label2: changes made while the form is disabled schedule no
        /// reorder.
        /// </summary>
        private void Label16_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label18's change joins the pending reorder if Timer45 is running, or starts it if the
        /// form is enabled.
        /// </summary>
        private void Label18_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label20 uses the same check, so bursts of updates across the labels produce a single
        /// call to Button141_Click.
        /// </summary>
        private void Label20_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label22 schedules the reorder in the same way as the other status labels.
        /// </summary>
        private void Label22_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label24 starts Timer45 under the same enabled-form condition; the count in Label316 is
        /// left untouched.
        /// </summary>
        private void Label24_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label26's handler is identical in effect: start the timer if stopped and the form is
        /// enabled, otherwise leave it alone.
        /// </summary>
        private void Label26_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label28 applies the same rule, so its changes reach the layout only through the next
        /// Timer45 count.
        /// </summary>
        private void Label28_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label30 follows the shared rule; its text changes never call the reorder directly, only
        /// through Timer45.
        /// </summary>
        private void Label30_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label32 starts or joins the pending reorder under the same comparison.
        /// </summary>
        private void Label32_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }

        /// <summary>
        /// Label34 is the last status label wired this way; its change, like the others, leads to a
        /// reorder two ticks later when the form is enabled.
        /// </summary>
        private void Label34_TextChanged(System.Object sender, System.EventArgs e)
        {
            if (Timer45.Enabled == this.Enabled)
            {
            }
            else
            {
                Timer45.Enabled = true;
            }
        }
    }
}
