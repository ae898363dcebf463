/*
 * Event handlers for one part of the main window. Most of their state lives in label texts used as
 * string flags and values. Support and update-catalog pages are opened in the default browser. The
 * page is chosen by reading the build number in Label72, plus the edition in Label519 or the OS
 * full name, and walking an if/else chain of exact ordinal string matches. A status line
 * summarises the pending update count held in Label195. Timers poll that count, a downloads folder
 * on the desktop and the visibility of Form2 to keep buttons enabled or disabled. Handlers also
 * call each other directly (Button124, Button158, Button98) and share one pop-up flow panel,
 * FlowLayoutPanel3, which shows either Panel5 or the error label Label241.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Opens a lifecycle page in the default browser. The page is chosen from Label130 (an
        /// insider marker), Label72 (the build number as text) and Label519 (Client or Server).
        /// Every test is an ordinal, case-sensitive exact match, so a value with extra spaces or
        /// different casing fails the test and moves on to later branches. The first match wins. A
        /// build matching none of the listed values opens the general lifecycle product index.
        /// </summary>
        void Button37_Click(object sender, EventArgs e)
        {
            // The insider check runs before any build test, so an insider label overrides whatever
            // build number Label72 holds.
            if (string.Compare(Label130.Text, "Windows® Insider Build", StringComparison.Ordinal) == 0)
            {
                {
                    // Insider builds open the insider program page instead of a lifecycle page.
                    string d = "https://insider.windows.com/en-us/";
                    Process.Start(d);
                }
            }
            else
            {
                // For build 26200 only the Client edition opens a page. Any other Label519 value
                // leaves the handler without opening anything, because the else branches below
                // belong to the outer build test, not to the edition test.
                if (string.Compare(Label72.Text, "26200", StringComparison.Ordinal) == 0)
                {
                    if (string.Compare(Label519.Text, "Client", StringComparison.Ordinal) == 0)
                    {
                        {
                            string h = "https://learn.microsoft.com/en-us/lifecycle/products/windows-11-home-and-pro";
                            Process.Start(h);
                        }
                    }
                }
                else
                {
                    // Build 26100 is tested twice. This combined test catches Server first, and
                    // the plain 26100 test below then handles Client. A 26100 build whose edition
                    // is neither Server nor Client opens nothing.
                    if (string.Compare(Label72.Text, "26100", StringComparison.Ordinal) == 0 && string.Compare(Label519.Text, "Server", StringComparison.Ordinal) == 0)
                    {
                        {
                            string k = "https://learn.microsoft.com/en-us/lifecycle/products/windows-server-2025";
                            Process.Start(k);
                        }
                    }
                    else
                    {
                        // Reached for 26100 only after the combined test failed, so Label519 is
                        // known not to be Server here.
                        if (string.Compare(Label72.Text, "26100", StringComparison.Ordinal) == 0)
                        {
                            if (string.Compare(Label519.Text, "Client", StringComparison.Ordinal) == 0)
                            {
                                {
                                    string n = "https://learn.microsoft.com/en-us/lifecycle/products/windows-11-home-and-pro";
                                    Process.Start(n);
                                }
                            }
                        }
                        else
                        {
                            // From this branch on, the edition label is not consulted; the build
                            // string alone picks the page, so client and server editions of the
                            // same build get the same page.
                            if (string.Compare(Label72.Text, "22631", StringComparison.Ordinal) == 0)
                            {
                                {
                                    string p = "https://learn.microsoft.com/en-us/lifecycle/products/windows-11-home-and-pro";
                                    Process.Start(p);
                                }
                            }
                            else
                            {
                                if (string.Compare(Label72.Text, "22621", StringComparison.Ordinal) == 0)
                                {
                                    {
                                        string r = "https://learn.microsoft.com/en-us/lifecycle/products/windows-11-home-and-pro";
                                        Process.Start(r);
                                    }
                                }
                                else
                                {
                                    if (string.Compare(Label72.Text, "22000", StringComparison.Ordinal) == 0)
                                    {
                                        {
                                            string u = "https://learn.microsoft.com/en-us/lifecycle/products/windows-11-home-and-pro";
                                            Process.Start(u);
                                        }
                                    }
                                    else
                                    {
                                        if (string.Compare(Label72.Text, "20348", StringComparison.Ordinal) == 0)
                                        {
                                            {
                                                string w = "https://docs.microsoft.com/en-us/lifecycle/products/windows-server-2022";
                                                Process.Start(w);
                                            }
                                        }
                                        else
                                        {
                                            if (string.Compare(Label72.Text, "19045", StringComparison.Ordinal) == 0)
                                            {
                                                {
                                                    string y = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                    Process.Start(y);
                                                }
                                            }
                                            else
                                            {
                                                if (string.Compare(Label72.Text, "19044", StringComparison.Ordinal) == 0)
                                                {
                                                    {
                                                        string aa = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                        Process.Start(aa);
                                                    }
                                                }
                                                else
                                                {
                                                    if (string.Compare(Label72.Text, "19043", StringComparison.Ordinal) == 0)
                                                    {
                                                        {
                                                            string ac = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                            Process.Start(ac);
                                                        }
                                                    }
                                                    else
                                                    {
                                                        if (string.Compare(Label72.Text, "19042", StringComparison.Ordinal) == 0)
                                                        {
                                                            {
                                                                string ae = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                Process.Start(ae);
                                                            }
                                                        }
                                                        else
                                                        {
                                                            if (string.Compare(Label72.Text, "19041", StringComparison.Ordinal) == 0)
                                                            {
                                                                {
                                                                    string ag = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                    Process.Start(ag);
                                                                }
                                                            }
                                                            else
                                                            {
                                                                if (string.Compare(Label72.Text, "18363", StringComparison.Ordinal) == 0)
                                                                {
                                                                    {
                                                                        string ai = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                        Process.Start(ai);
                                                                    }
                                                                }
                                                                else
                                                                {
                                                                    if (string.Compare(Label72.Text, "18362", StringComparison.Ordinal) == 0)
                                                                    {
                                                                        {
                                                                            string ak = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                            Process.Start(ak);
                                                                        }
                                                                    }
                                                                    else
                                                                    {
                                                                        // Build 17763 is used by both client and server
                                                                        // editions, so this branch tells them apart by the
                                                                        // full OS name instead of by Label519.
                                                                        if (string.Compare(Label72.Text, "17763", StringComparison.Ordinal) == 0)
                                                                        {
                                                                            // Label258 is overwritten with the current OS full
                                                                            // name as a side effect, so it shows that name after
                                                                            // any click that reaches this branch.
                                                                            Label258.Text = My.MyProject.Computer.Info.OSFullName;
                                                                            // Only the two exact server names tested here choose
                                                                            // the server page. Any other name for this build,
                                                                            // including other server editions or a differently
                                                                            // worded name, goes to the Windows 10 Home and Pro
                                                                            // page.
                                                                            if (string.Compare(Label258.Text, "Microsoft Windows Server 2019 Standard", StringComparison.Ordinal) == 0)
                                                                            {
                                                                                {
                                                                                    string an = "https://docs.microsoft.com/en-us/lifecycle/products/windows-server-2019";
                                                                                    Process.Start(an);
                                                                                }
                                                                            }
                                                                            else
                                                                            {
                                                                                if (string.Compare(Label258.Text, "Microsoft Windows Server 2019 Essentials", StringComparison.Ordinal) == 0)
                                                                                {
                                                                                    {
                                                                                        string ap = "https://docs.microsoft.com/en-us/lifecycle/products/windows-server-2019";
                                                                                        Process.Start(ap);
                                                                                    }
                                                                                }
                                                                                else
                                                                                {
                                                                                    {
                                                                                        string aq = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                                        Process.Start(aq);
                                                                                    }
                                                                                }
                                                                            }
                                                                        }
                                                                        else
                                                                        {
                                                                            if (string.Compare(Label72.Text, "17134", StringComparison.Ordinal) == 0)
                                                                            {
                                                                                {
                                                                                    string @as = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                                    Process.Start(@as);
                                                                                }
                                                                            }
                                                                            else
                                                                            {
                                                                                if (string.Compare(Label72.Text, "16299", StringComparison.Ordinal) == 0)
                                                                                {
                                                                                    {
                                                                                        string au = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                                        Process.Start(au);
                                                                                    }
                                                                                }
                                                                                else
                                                                                {
                                                                                    if (string.Compare(Label72.Text, "15063", StringComparison.Ordinal) == 0)
                                                                                    {
                                                                                        {
                                                                                            string aw = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                                            Process.Start(aw);
                                                                                        }
                                                                                    }
                                                                                    else
                                                                                    {
                                                                                        if (string.Compare(Label72.Text, "14393", StringComparison.Ordinal) == 0)
                                                                                        {
                                                                                            {
                                                                                                string ay = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                                                Process.Start(ay);
                                                                                            }
                                                                                        }
                                                                                        else
                                                                                        {
                                                                                            if (string.Compare(Label72.Text, "10586", StringComparison.Ordinal) == 0)
                                                                                            {
                                                                                                {
                                                                                                    string ba = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                                                    Process.Start(ba);
                                                                                                }
                                                                                            }
                                                                                            else
                                                                                            {
                                                                                                if (string.Compare(Label72.Text, "10240", StringComparison.Ordinal) == 0)
                                                                                                {
                                                                                                    {
                                                                                                        string bc = "https://docs.microsoft.com/en-us/lifecycle/products/windows-10-home-and-pro";
                                                                                                        Process.Start(bc);
                                                                                                    }
                                                                                                }
                                                                                                else
                                                                                                {
                                                                                                    // Builds 9600 and 9200 both open the same Windows
                                                                                                    // 8.1 lifecycle page.
                                                                                                    if (string.Compare(Label72.Text, "9600", StringComparison.Ordinal) == 0)
                                                                                                    {
                                                                                                        {
                                                                                                            string be = "https://docs.microsoft.com/en-us/lifecycle/products/windows-81";
                                                                                                            Process.Start(be);
                                                                                                        }
                                                                                                    }
                                                                                                    else
                                                                                                    {
                                                                                                        if (string.Compare(Label72.Text, "9200", StringComparison.Ordinal) == 0)
                                                                                                        {
                                                                                                            {
                                                                                                                string bg = "https://docs.microsoft.com/en-us/lifecycle/products/windows-81";
                                                                                                                Process.Start(bg);
                                                                                                            }
                                                                                                        }
                                                                                                        else
                                                                                                        {
                                                                                                            // Builds 7601 and 7600 likewise share a single
                                                                                                            // Windows 7 page.
                                                                                                            if (string.Compare(Label72.Text, "7601", StringComparison.Ordinal) == 0)
                                                                                                            {
                                                                                                                {
                                                                                                                    string bi = "https://docs.microsoft.com/en-us/lifecycle/products/windows-7";
                                                                                                                    Process.Start(bi);
                                                                                                                }
                                                                                                            }
                                                                                                            else
                                                                                                            {
                                                                                                                if (string.Compare(Label72.Text, "7600", StringComparison.Ordinal) == 0)
                                                                                                                {
                                                                                                                    {
                                                                                                                        string bk = "https://docs.microsoft.com/en-us/lifecycle/products/windows-7";
                                                                                                                        Process.Start(bk);
                                                                                                                    }
                                                                                                                }
                                                                                                                else
                                                                                                                {
                                                                                                                    {
                                                                                                                        // Fallback for every build string not listed above:
                                                                                                                        // the general lifecycle product list.
                                                                                                                        string bl = "https://docs.microsoft.com/en-us/lifecycle/products/";
                                                                                                                        Process.Start(bl);
                                                                                                                    }
                                                                                                                }
                                                                                                            }
                                                                                                        }
                                                                                                    }
                                                                                                }
                                                                                            }
                                                                                        }
                                                                                    }
                                                                                }
                                                                            }
                                                                        }
                                                                    }
                                                                }
                                                            }
                                                        }
                                                    }
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Gated by the string flag in Label197. When the flag is "0", the text of Label192 is
        /// shown as a message and nothing else changes. Otherwise the view switches to Panel8, and
        /// the FlowLayoutPanel3 pop-up is opened with Panel5 if Panel5 is not already visible.
        /// </summary>
        void Button64_Click(object sender, EventArgs e)
        {
            // Any value other than exactly "0" takes the else path.
            if (string.Compare(Label197.Text, "0", StringComparison.Ordinal) == 0)
            {
                MessageBox.Show(Label192.Text);
            }
            else
            {
                // The empty branch leaves an already open Panel5 as it is, so repeated clicks do
                // not reposition or reorder the pop-up.
                if (Panel5.Visible)
                {
                }
                else
                {
                    // Button146 becomes reachable by Tab while the pop-up is open.
                    Button146.TabStop = true;
                    // The pop-up gets a fixed location and size before it is made visible and
                    // raised, so it appears in the same spot above sibling controls every time.
                    FlowLayoutPanel3.Location = new Point(400, 108);
                    FlowLayoutPanel3.Size = new Size(310, 475);
                    FlowLayoutPanel3.Visible = true;
                    FlowLayoutPanel3.BringToFront();
                    Panel5.Visible = true;
                    // SetChildIndex with 1 moves Panel5 to the second slot of the flow panel, so
                    // it is laid out right after whatever control holds index 0.
                    FlowLayoutPanel3.Controls.SetChildIndex(Panel5, 1);
                }

                // These run whether or not the pop-up was already open. On this path the list
                // panel FlowLayoutPanel2 and Panel6 always end hidden and Panel8 shown.
                FlowLayoutPanel2.Visible = false;
                Panel6.Visible = false;
                Panel8.Visible = true;
            }
        }

        /// <summary>
        /// Same behaviour as Button64_Click, but gated by Label198 and showing Label191 as its
        /// message.
        /// </summary>
        void Button65_Click(object sender, EventArgs e)
        {
            if (string.Compare(Label198.Text, "0", StringComparison.Ordinal) == 0)
            {
                MessageBox.Show(Label191.Text);
            }
            else
            {
                if (Panel5.Visible)
                {
                }
                else
                {
                    Button146.TabStop = true;
                    FlowLayoutPanel3.Location = new Point(400, 108);
                    FlowLayoutPanel3.Size = new Size(310, 475);
                    FlowLayoutPanel3.Visible = true;
                    FlowLayoutPanel3.BringToFront();
                    Panel5.Visible = true;
                    FlowLayoutPanel3.Controls.SetChildIndex(Panel5, 1);
                }

                FlowLayoutPanel2.Visible = false;
                Panel6.Visible = false;
                Panel8.Visible = true;
            }
        }

        /// <summary>
        /// Shows whatever text Label189 holds at the moment of the click.
        /// </summary>
        void Button67_Click(object sender, EventArgs e)
        {
            MessageBox.Show(Label189.Text);
        }

        /// <summary>
        /// Toggles between Panel8 and the list in FlowLayoutPanel2. Timer15 is stopped and
        /// FlowLayoutPanel2 made visible on both paths.
        /// </summary>
        void Button78_Click(object sender, EventArgs e)
        {
            Timer15.Enabled = false;
            FlowLayoutPanel2.Visible = true;
            // When Panel8 was showing, this path leaves it. Form2 opens beside the window, Panel8
            // is hidden, Button125 appears and Form3 is closed.
            if (Panel8.Visible)
            {
                // Width is read before Form2 is shown, and Form2 is then placed at this form's
                // right edge and top. Example: this form at X 100 with width 800 puts Form2 at X
                // 900 on the same Y.
                int Form2Width = Width;
                // Show runs before Location is set, so a Form2 that is already open is simply
                // moved back beside this window.
                My.MyProject.Forms.Form2.Show();
                My.MyProject.Forms.Form2.Location = new Point(Location.X + Form2Width, Location.Y);
                Panel8.Visible = false;
                Button125.Visible = true;
                My.MyProject.Forms.Form3.Close();
                // Label422 is a one-shot flag. When it is "1", Button158's handler runs once with
                // Button158 as sender, and the flag drops to "0" so the next toggle does not
                // repeat it.
                if (string.Compare(Label422.Text, "1", StringComparison.Ordinal) == 0)
                {
                    Button158_Click(Button158, new EventArgs());
                    Label422.Text = "0";
                }
            }
            else
            {
                // The reverse direction only shows Panel8 and hides Button125; Form2 and Form3 are
                // left as they are.
                Panel8.Visible = true;
                Button125.Visible = false;
            }
        }

        /// <summary>
        /// Each of these label clicks only hides Panel6, so clicking any of these labels dismisses
        /// that panel.
        /// </summary>
        void Label182_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        void Label183_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        void Label188_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        void Label184_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        void Label185_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        /// <summary>
        /// Records in Label200 that Button31 received focus by setting it to "1". Each GotFocus
        /// handler below follows the same pattern with its own label. The numbering is not
        /// one-to-one: Button38 writes Label205, Button41 writes Label209, and Button58 writes
        /// Label420.
        /// </summary>
        void Button31_GotFocus(object sender, EventArgs e)
        {
            Label200.Text = "1";
        }

        void Button34_GotFocus(object sender, EventArgs e)
        {
            Label201.Text = "1";
        }

        void Button35_GotFocus(object sender, EventArgs e)
        {
            Label202.Text = "1";
        }

        void Button36_GotFocus(object sender, EventArgs e)
        {
            Label203.Text = "1";
        }

        void Button38_GotFocus(object sender, EventArgs e)
        {
            Label205.Text = "1";
        }

        void Button39_GotFocus(object sender, EventArgs e)
        {
            Label206.Text = "1";
        }

        void Button40_GotFocus(object sender, EventArgs e)
        {
            Label207.Text = "1";
        }

        void Button41_GotFocus(object sender, EventArgs e)
        {
            Label209.Text = "1";
        }

        void Button42_GotFocus(object sender, EventArgs e)
        {
            Label210.Text = "1";
        }

        void Button44_GotFocus(object sender, EventArgs e)
        {
            Label212.Text = "1";
        }

        void Button45_GotFocus(object sender, EventArgs e)
        {
            Label213.Text = "1";
        }

        void Button46_GotFocus(object sender, EventArgs e)
        {
            Label214.Text = "1";
        }

        void Button47_GotFocus(object sender, EventArgs e)
        {
            Label215.Text = "1";
        }

        void Button48_GotFocus(object sender, EventArgs e)
        {
            Label216.Text = "1";
        }

        void Button49_GotFocus(object sender, EventArgs e)
        {
            Label217.Text = "1";
        }

        void Button50_GotFocus(object sender, EventArgs e)
        {
            Label218.Text = "1";
        }

        void Button51_GotFocus(object sender, EventArgs e)
        {
            Label219.Text = "1";
        }

        void Button52_GotFocus(object sender, EventArgs e)
        {
            Label220.Text = "1";
        }

        void Button53_GotFocus(object sender, EventArgs e)
        {
            Label221.Text = "1";
        }

        void Button54_GotFocus(object sender, EventArgs e)
        {
            Label222.Text = "1";
        }

        void Button55_GotFocus(object sender, EventArgs e)
        {
            Label223.Text = "1";
        }

        void Button56_GotFocus(object sender, EventArgs e)
        {
            Label224.Text = "1";
        }

        void Button57_GotFocus(object sender, EventArgs e)
        {
            Label225.Text = "1";
        }

        /// <summary>
        /// Unlike its neighbours, Button58 writes Label420 rather than the next label in the
        /// sequence.
        /// </summary>
        void Button58_GotFocus(object sender, EventArgs e)
        {
            Label420.Text = "1";
        }

        void Button59_GotFocus(object sender, EventArgs e)
        {
            Label226.Text = "1";
        }

        /// <summary>
        /// Ends the running operation and restores the page. It stops Timer3, re-enables the list
        /// buttons and their tab stops, swaps Button83 off and Button82 on, rebuilds the status
        /// line from the count in Label195, and resets both progress bars.
        /// </summary>
        void Button83_Click(object sender, EventArgs e)
        {
            Button69.Visible = true;
            Panel6.Visible = false;
            // Stopping Timer3 matters because Timer5 re-enables Button83 and disables Button126 on
            // every tick while Timer3 is running.
            Timer3.Enabled = false;
            // Focus moves to Button37 before Button83, the button just clicked, is disabled
            // further down, so focus is not left on a disabled control.
            Button37.Select();
            Button31.Enabled = true;
            Button34.Enabled = true;
            Button35.Enabled = true;
            Button36.Enabled = true;
            Button38.Enabled = true;
            Button39.Enabled = true;
            Button40.Enabled = true;
            Button41.Enabled = true;
            Button42.Enabled = true;
            Button44.Enabled = true;
            Button45.Enabled = true;
            Button46.Enabled = true;
            Button47.Enabled = true;
            Button48.Enabled = true;
            Button49.Enabled = true;
            Button50.Enabled = true;
            Button51.Enabled = true;
            Button52.Enabled = true;
            Button53.Enabled = true;
            Button54.Enabled = true;
            Button55.Enabled = true;
            Button56.Enabled = true;
            Button57.Enabled = true;
            Button58.Enabled = true;
            Button59.Enabled = true;
            LinkLabel1.TabStop = true;
            LinkLabel2.TabStop = true;
            Button69.TabStop = true;
            Button81.TabStop = true;
            Button37.TabStop = true;
            Button31.TabStop = true;
            Button34.TabStop = true;
            Button35.TabStop = true;
            Button36.TabStop = true;
            Button38.TabStop = true;
            Button39.TabStop = true;
            Button40.TabStop = true;
            Button41.TabStop = true;
            Button42.TabStop = true;
            Button44.TabStop = true;
            Button45.TabStop = true;
            Button46.TabStop = true;
            Button47.TabStop = true;
            Button48.TabStop = true;
            Button49.TabStop = true;
            Button50.TabStop = true;
            Button51.TabStop = true;
            Button52.TabStop = true;
            Button53.TabStop = true;
            Button54.TabStop = true;
            Button55.TabStop = true;
            Button56.TabStop = true;
            Button57.TabStop = true;
            Button59.TabStop = true;
            Button43.TabStop = true;
            Button64.TabStop = true;
            Button65.TabStop = true;
            Button67.TabStop = true;
            // Button83 and Button82 are swapped so only one of the pair is clickable. Timer5 keeps
            // them in step afterwards, enabling Button83 only while Timer3 runs.
            Button83.Enabled = false;
            Button82.Enabled = true;
            // Label195 holds the pending update count as text. "0" gives the up-to-date message
            // and "1" the singular wording. Any other text is spliced into the plural sentence.
            if (string.Compare(Label195.Text, "0", StringComparison.Ordinal) == 0)
            {
                Label196.Text = "Your device is up to date!";
                // The up-to-date message sits at X 338. The update-count messages move to X 290,
                // but only when Button81 is shown.
                Label196.Location = new Point(338, 16);
                // Button81 is shown only when neither Panel2 nor Panel3 is visible. This nested
                // test repeats in all three count cases.
                if (Panel2.Visible)
                    Button81.Visible = false;
                else
                {
                    if (Panel3.Visible)
                        Button81.Visible = false;
                    else
                    {
                        Button81.Visible = true;
                        Label196.Location = new Point(338, 16);
                    }
                }

                // With nothing pending, Button126 is disabled; both count cases below enable it.
                Button126.Enabled = false;
            }
            else
            {
                if (string.Compare(Label195.Text, "1", StringComparison.Ordinal) == 0)
                {
                    Label196.Text = "Your device has 1 update available";
                    if (Panel2.Visible)
                        Button81.Visible = false;
                    else
                    {
                        if (Panel3.Visible)
                            Button81.Visible = false;
                        else
                        {
                            Button81.Visible = true;
                            // The label moves left only when Button81 is shown. If Panel2 or
                            // Panel3 is visible, the label keeps whatever location it had before.
                            Label196.Location = new Point(290, 16);
                        }
                    }

                    Button126.Enabled = true;
                }
                else
                {
                    // Example: Label195 holding "12" produces "Your device has 12 updates
                    // available". The text is not parsed as a number, so any string is used as is.
                    Label196.Text = "Your device has " + Label195.Text + " updates available";
                    if (Panel2.Visible)
                        Button81.Visible = false;
                    else
                    {
                        if (Panel3.Visible)
                            Button81.Visible = false;
                        else
                        {
                            Button81.Visible = true;
                            Label196.Location = new Point(290, 16);
                        }
                    }

                    Button126.Enabled = true;
                }
            }

            // These three buttons are enabled whatever the count.
            Button127.Enabled = true;
            Button128.Enabled = true;
            Button129.Enabled = true;
            // Setting Value to 0 requires 0 to lie within each bar's Minimum and Maximum,
            // otherwise ProgressBar throws.
            ProgressBar1.Value = 0;
            ProgressBar29.Value = 0;
        }

        /// <summary>
        /// Polls on every tick for a downloads folder on the current user's desktop. The full path
        /// is stored in TextBox4, and Button85 and Button87 are enabled only while that folder
        /// exists.
        /// </summary>
        void Timer4_Tick(object sender, EventArgs e)
        {
            // The path is rebuilt and written into TextBox4 on each tick, so any other text in
            // that box is replaced at the next tick.
            TextBox4.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads";
            if (Directory.Exists(TextBox4.Text))
            {
                Button85.Enabled = true;
                Button87.Enabled = true;
            }
            else
            {
                Button85.Enabled = false;
                Button87.Enabled = false;
            }
        }

        /// <summary>
        /// Keeps Button82, Button84 and Button83 in line with the update count in Label195 and with
        /// whether Timer3 is running, re-evaluated on every tick.
        /// </summary>
        void Timer5_Tick(object sender, EventArgs e)
        {
            // With a count of "0", Button82 is disabled and Button84 depends only on the desktop
            // downloads folder existing. With any other count, both buttons are enabled.
            if (string.Compare(Label195.Text, "0", StringComparison.Ordinal) == 0)
            {
                Button82.Enabled = false;
                // This path ends in a backslash, unlike the one built in Timer4_Tick;
                // Directory.Exists gives the same answer for an existing directory either way.
                if (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + @"\Fabrikam Downloads\"))
                    Button84.Enabled = true;
                else
                    Button84.Enabled = false;
            }
            else
            {
                Button82.Enabled = true;
                Button84.Enabled = true;
            }

            // A running Timer3 is treated as an operation in progress, which makes Button83
            // available and disables Button126. When Timer3 is off, only Button83 is disabled
            // here; re-enabling Button126 is left to Button83_Click.
            if (Timer3.Enabled)
            {
                Button83.Enabled = true;
                Button126.Enabled = false;
            }
            else
            {
                Button83.Enabled = false;
            }
        }

        /// <summary>
        /// Hides Panel6, then reuses Button124's click handler with Button124 as sender, matching
        /// what a real click on Button124 would supply.
        /// </summary>
        void Button84_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
            Button124_Click(Button124, new EventArgs());
        }

        /// <summary>
        /// Opens the folder named in TextBox4 in Explorer. The path is wrapped in double quotes so
        /// that a path containing spaces reaches Explorer as a single argument.
        /// </summary>
        void Button85_Click_1(object sender, EventArgs e)
        {
            string myPath = TextBox4.Text;
            Process.Start("explorer.exe", "\"" + myPath + "\"");
            // Panel6 is hidden only after the launch, so if Process.Start throws, the panel stays
            // open.
            Panel6.Visible = false;
        }

        /// <summary>
        /// Sets TextBox27 to "1" and re-enables FlowLayoutPanel2, Button69, Button81 and both link
        /// labels, making Button69 visible again.
        /// </summary>
        void Button92_Click(object sender, EventArgs e)
        {
            TextBox27.Text = "1";
            FlowLayoutPanel2.Enabled = true;
            Button69.Enabled = true;
            Button81.Enabled = true;
            LinkLabel1.Enabled = true;
            LinkLabel2.Enabled = true;
            Button69.Visible = true;
        }

        /// <summary>
        /// Scrolling FlowLayoutPanel2 moves keyboard focus to Button85; the wheel handler below
        /// does the same for mouse-wheel input.
        /// </summary>
        void FlowLayoutPanel2_Scroll(object sender, ScrollEventArgs e)
        {
            Button85.Select();
        }

        void FlowLayoutPanel2_MouseWheel(object sender, MouseEventArgs e)
        {
            Button85.Select();
        }

        /// <summary>
        /// Opens an external end-of-life information page. If the launch throws for any reason, the
        /// shared error pop-up is shown instead: FlowLayoutPanel3 at its fixed location with
        /// Label241 placed second in its flow.
        /// </summary>
        void LinkLabel4_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            try
            {
                string d = "https://www.adobe.com/products/flashplayer/end-of-life.html";
                Process.Start(d);
            }
            catch (Exception)
            {
                {
                    Button146.TabStop = true;
                    FlowLayoutPanel3.Location = new Point(400, 108);
                    FlowLayoutPanel3.Size = new Size(310, 475);
                    FlowLayoutPanel3.Visible = true;
                    FlowLayoutPanel3.BringToFront();
                    Label241.Visible = true;
                    // Label241 goes to flow index 1, the same slot Panel5 takes in Button64_Click,
                    // so whichever was placed last sits right after the first child.
                    FlowLayoutPanel3.Controls.SetChildIndex(Label241, 1);
                }
            }
        }

        /// <summary>
        /// Same behaviour as LinkLabel4_LinkClicked, for the second link.
        /// </summary>
        void LinkLabel5_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            try
            {
                string d = "https://www.adobe.com/products/flashplayer/end-of-life.html";
                Process.Start(d);
            }
            catch (Exception)
            {
                {
                    Button146.TabStop = true;
                    FlowLayoutPanel3.Location = new Point(400, 108);
                    FlowLayoutPanel3.Size = new Size(310, 475);
                    FlowLayoutPanel3.Visible = true;
                    FlowLayoutPanel3.BringToFront();
                    Label241.Visible = true;
                    FlowLayoutPanel3.Controls.SetChildIndex(Label241, 1);
                }
            }
        }

        /// <summary>
        /// Toggles Panel6. When opening, it is brought to the front so sibling controls do not
        /// cover it.
        /// </summary>
        void Button69_Click(object sender, EventArgs e)
        {
            if (Panel6.Visible)
                Panel6.Visible = false;
            else
            {
                Panel6.Visible = true;
                Panel6.BringToFront();
            }

            // If Panel7 is open, Button98's handler closes it and shows Form2 beside this window.
            // The check that follows then sees Form2 as visible.
            if (Panel7.Visible)
                Button98_Click(Button98, new EventArgs());
            // Button97 is disabled while Form2 is visible. Timer10_Tick enables it again once
            // Form2 is hidden.
            if (My.MyProject.Forms.Form2.Visible)
                Button97.Enabled = false;
        }

        /// <summary>
        /// Hides Panel6 and opens an external web page. On any launch failure, the shared error
        /// pop-up with Label241 is shown. Panel6 is hidden before the launch, so it is closed even
        /// when the pop-up appears.
        /// </summary>
        void Button63_Click(object sender, EventArgs e)
        {
            try
            {
                Panel6.Visible = false;
                string d = "https://www.vendor-site.example/go/advanced";
                Process.Start(d);
            }
            catch (Exception)
            {
                {
                    Button146.TabStop = true;
                    FlowLayoutPanel3.Location = new Point(400, 108);
                    FlowLayoutPanel3.Size = new Size(310, 475);
                    FlowLayoutPanel3.Visible = true;
                    FlowLayoutPanel3.BringToFront();
                    Label241.Visible = true;
                    FlowLayoutPanel3.Controls.SetChildIndex(Label241, 1);
                }
            }
        }

        /// <summary>
        /// Opens an update catalog search chosen by the build string in Label72. Any failure falls
        /// back to the same error pop-up as the other link handlers.
        /// </summary>
        void Button94_Click(object sender, EventArgs e)
        {
            try
            {
                Panel6.Visible = false;
                // Exact ordinal matches are used, and the first match wins. Builds not in this
                // chain, for example 19045 or 22000, reach the final else and open the catalog
                // home page with no search query.
                if (string.Compare(Label72.Text, "20348", StringComparison.Ordinal) == 0)
                {
                    string d = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows%20server%202022";
                    Process.Start(d);
                }
                else
                {
                    if (string.Compare(Label72.Text, "19044", StringComparison.Ordinal) == 0)
                    {
                        string g = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+21H2";
                        Process.Start(g);
                    }
                    else
                    {
                        if (string.Compare(Label72.Text, "19043", StringComparison.Ordinal) == 0)
                        {
                            string i = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+21H1";
                            Process.Start(i);
                        }
                        else
                        {
                            if (string.Compare(Label72.Text, "19042", StringComparison.Ordinal) == 0)
                            {
                                string k = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+20H2";
                                Process.Start(k);
                            }
                            else
                            {
                                if (string.Compare(Label72.Text, "19041", StringComparison.Ordinal) == 0)
                                {
                                    string m = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+2004";
                                    Process.Start(m);
                                }
                                else
                                {
                                    if (string.Compare(Label72.Text, "18363", StringComparison.Ordinal) == 0)
                                    {
                                        string o = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1909";
                                        Process.Start(o);
                                    }
                                    else
                                    {
                                        if (string.Compare(Label72.Text, "18362", StringComparison.Ordinal) == 0)
                                        {
                                            string q = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1903";
                                            Process.Start(q);
                                        }
                                        else
                                        {
                                            if (string.Compare(Label72.Text, "17763", StringComparison.Ordinal) == 0)
                                            {
                                                string s = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1809";
                                                Process.Start(s);
                                            }
                                            else
                                            {
                                                if (string.Compare(Label72.Text, "17134", StringComparison.Ordinal) == 0)
                                                {
                                                    string v = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1803";
                                                    Process.Start(v);
                                                }
                                                else
                                                {
                                                    if (string.Compare(Label72.Text, "16299", StringComparison.Ordinal) == 0)
                                                    {
                                                        string x = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1709";
                                                        Process.Start(x);
                                                    }
                                                    else
                                                    {
                                                        if (string.Compare(Label72.Text, "15063", StringComparison.Ordinal) == 0)
                                                        {
                                                            string z = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1703";
                                                            Process.Start(z);
                                                        }
                                                        else
                                                        {
                                                            if (string.Compare(Label72.Text, "14393", StringComparison.Ordinal) == 0)
                                                            {
                                                                string ab = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1607";
                                                                Process.Start(ab);
                                                            }
                                                            else
                                                            {
                                                                if (string.Compare(Label72.Text, "10586", StringComparison.Ordinal) == 0)
                                                                {
                                                                    string ad = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1511";
                                                                    Process.Start(ad);
                                                                }
                                                                else
                                                                {
                                                                    if (string.Compare(Label72.Text, "10240", StringComparison.Ordinal) == 0)
                                                                    {
                                                                        string af = "https://www.catalog.update.microsoft.com/Search.aspx?q=windows+10+1507";
                                                                        Process.Start(af);
                                                                    }
                                                                    else
                                                                    {
                                                                        string ag = "https://www.catalog.update.microsoft.com";
                                                                        Process.Start(ag);
                                                                    }
                                                                }
                                                            }
                                                        }
                                                    }
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception)
            {
                {
                    // Hiding Panel6 is also inside the try, but it runs first, so the panel is
                    // already hidden when the error pop-up opens.
                    Button146.TabStop = true;
                    FlowLayoutPanel3.Location = new Point(400, 108);
                    FlowLayoutPanel3.Size = new Size(310, 475);
                    FlowLayoutPanel3.Visible = true;
                    FlowLayoutPanel3.BringToFront();
                    Label241.Visible = true;
                    FlowLayoutPanel3.Controls.SetChildIndex(Label241, 1);
                }
            }
        }

        /// <summary>
        /// Returns to the Panel8 view. It hides the list, Panel2, Panel3, Panel6, Button125 and
        /// Button81, and shows both link labels. Because Panel2 and Panel3 end hidden, a later
        /// Button83_Click will show Button81 again.
        /// </summary>
        void Button96_Click(object sender, EventArgs e)
        {
            FlowLayoutPanel2.Visible = false;
            Panel8.Visible = true;
            Panel3.Visible = false;
            Panel2.Visible = false;
            Panel6.Visible = false;
            LinkLabel1.Visible = true;
            LinkLabel2.Visible = true;
            Button125.Visible = false;
            Button81.Visible = false;
            FlowLayoutPanel2.Visible = false;
            Panel6.Visible = false;
            Panel8.Visible = true;
            Button125.Visible = false;
        }

        void Button86_Click(object sender, EventArgs e)
        {
            Panel7.Visible = false;
        }

        /// <summary>
        /// Closes Panel6 and opens Form2 flush against this form's right edge, using the same
        /// placement as Button78_Click.
        /// </summary>
        void Button97_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
            int Form2Width = Width;
            My.MyProject.Forms.Form2.Show();
            // Location is set after Show, so clicking again while Form2 is open moves it back
            // beside this window.
            My.MyProject.Forms.Form2.Location = new Point(Location.X + Form2Width, Location.Y);
        }

        /// <summary>
        /// Same as Button97_Click, but closes Panel7 instead of Panel6. Button69_Click calls this
        /// handler directly whenever Panel7 is open.
        /// </summary>
        void Button98_Click(object sender, EventArgs e)
        {
            Panel7.Visible = false;
            int Form2Width = Width;
            My.MyProject.Forms.Form2.Show();
            My.MyProject.Forms.Form2.Location = new Point(Location.X + Form2Width, Location.Y);
        }

        /// <summary>
        /// Polls Form2's visibility so that Button97 is enabled only while Form2 is hidden. This
        /// undoes the disable applied in Button69_Click once Form2 closes.
        /// </summary>
        void Timer10_Tick(object sender, EventArgs e)
        {
            if (My.MyProject.Forms.Form2.Visible)
                Button97.Enabled = false;
            else
            {
                Button97.Enabled = true;
            }
        }
    }
}
