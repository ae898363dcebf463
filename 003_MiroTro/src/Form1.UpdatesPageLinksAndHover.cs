/*
 * Handles link, click, timer and hover events for one part of Form1, and works only by changing
 * properties of the form's controls. Two link labels try to open a changelog address through the
 * shell; if that throws, they show FlowLayoutPanel3 with Label241 instead. Two other link labels
 * show FlowLayoutPanel3 with Panel45 and Label239 directly. Many click handlers only hide Panel6,
 * and every link handler hides it first as well. Timer18 keeps a tick count in Label308's text,
 * pings a host once per 59 ticks and writes the result to Label309. MouseEnter handlers put a
 * single-line border on Panel12 through Panel22 or Panel25, and two reset handlers clear the
 * borders of a wider set of 25 panels.
 */
using System;
using Microsoft.VisualBasic.CompilerServices;

namespace MiroTro
{
	public partial class Form1 : System.Windows.Forms.Form
	{
        //Event Handlers
        private void LinkLabel4_LinkClicked_1(object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e)
        {
            // Panel6 is hidden before the launch is tried, so it ends up hidden whether the
            // browser opens or the fallback runs.
            try
            {
                Panel6.Visible = false;
                // Process.Start is given a bare web address, so it depends on shell execution to
                // hand it to the default handler; any exception from the start skips to the catch,
                // and nothing after Process.Start runs.
                string url = "https://www.vendor.example/download/changelog.htm";
                System.Diagnostics.Process.Start(url);
            }
            catch (Exception ex)
            {
                // SetProjectError copies the exception into the Visual Basic Err object, and the
                // paired ClearProjectError at the end of the block resets it, so Err reflects this
                // failure only while the catch runs.
                ProjectData.SetProjectError(ex);
                //some error occurred
                Button146.TabStop = true;
                // The fallback places FlowLayoutPanel3 at 400,108 in its parent's coordinates, 310
                // wide and 475 tall. The same four values are repeated in all four link handlers,
                // so a layout change has to be made in each of them.
                FlowLayoutPanel3.Location = new System.Drawing.Point(400, 108);
                FlowLayoutPanel3.Size = new System.Drawing.Size(310, 475);
                FlowLayoutPanel3.Visible = true;
                // BringToFront raises the panel above overlapping sibling controls in the same
                // parent; without it, the panel could be drawn behind them.
                FlowLayoutPanel3.BringToFront();
                Label241.Visible = true;
                // Moving Label241 to index 1 in FlowLayoutPanel3's Controls collection makes it
                // flow second among the panel's children, right after the control at index 0. In
                // this file, Label241 is made visible only on this failure path and its twin in
                // LinkLabel6_LinkClicked.
                FlowLayoutPanel3.Controls.SetChildIndex(Label241, 1);
                // Clearing the project error after the fallback keeps later code that reads Err
                // from seeing this exception.
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Opens the same FlowLayoutPanel3 popup as the failure path above, without trying to start
        /// a browser, and shows Panel45 and Label239 in place of Label241.
        /// </summary>
        private void LinkLabel3_LinkClicked(object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e)
        {
            Panel6.Visible = false;
            
            // Button146.TabStop is turned on in every path that opens FlowLayoutPanel3, so
            // pressing Tab can stop on that button while the popup is shown.
            Button146.TabStop = true;
            FlowLayoutPanel3.Location = new System.Drawing.Point(400, 108);
            FlowLayoutPanel3.Size = new System.Drawing.Size(310, 475);
            FlowLayoutPanel3.Visible = true;
            FlowLayoutPanel3.BringToFront();
            // Panel45 and Label239 are made visible, but this handler does not hide Label241. If
            // the failure path ran earlier, both sets can therefore be visible together.
            Panel45.Visible = true;
            Label239.Visible = true;
            // Only Panel45 is moved, to the second flow position. Label239 keeps whatever index it
            // already had.
            FlowLayoutPanel3.Controls.SetChildIndex(Panel45, 1);
        }

        /// <summary>
        /// Has the same body as LinkLabel4_LinkClicked_1: a second link to the same address, with
        /// the same Label241 fallback when the launch throws.
        /// </summary>
        private void LinkLabel6_LinkClicked(object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e)
        {
            try
            {
                Panel6.Visible = false;
                string url = "https://www.vendor.example/download/changelog.htm";
                // A failed start here is handled exactly as in LinkLabel4_LinkClicked_1; any
                // change to the address or the fallback must be made in both handlers.
                System.Diagnostics.Process.Start(url);
            }
            catch (Exception ex)
            {
                // The Err object holds this exception only until ClearProjectError at the end of
                // the catch.
                ProjectData.SetProjectError(ex);
                //some error occurred
                Button146.TabStop = true;
                // These are the same fixed placement and size as in the other three link handlers:
                // 400,108 and 310 by 475.
                FlowLayoutPanel3.Location = new System.Drawing.Point(400, 108);
                FlowLayoutPanel3.Size = new System.Drawing.Size(310, 475);
                FlowLayoutPanel3.Visible = true;
                FlowLayoutPanel3.BringToFront();
                Label241.Visible = true;
                FlowLayoutPanel3.Controls.SetChildIndex(Label241, 1);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Has the same body as LinkLabel3_LinkClicked: it opens FlowLayoutPanel3 with Panel45 at
        /// index 1 and makes no attempt to launch anything.
        /// </summary>
        private void LinkLabel5_LinkClicked_1(object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e)
        {
            Panel6.Visible = false;
     
            Button146.TabStop = true;
            FlowLayoutPanel3.Location = new System.Drawing.Point(400, 108);
            FlowLayoutPanel3.Size = new System.Drawing.Size(310, 475);
            FlowLayoutPanel3.Visible = true;
            FlowLayoutPanel3.BringToFront();
            // As in LinkLabel3_LinkClicked, Panel45 and Label239 are shown without hiding
            // Label241.
            Panel45.Visible = true;
            Label239.Visible = true;
            FlowLayoutPanel3.Controls.SetChildIndex(Panel45, 1);
        }

        /// <summary>
        /// Clicking Panel3 closes Panel6. Panel3 also clears every hover border in
        /// Panel3_MouseEnter further down, so it acts as both a dismiss area and a hover reset
        /// area.
        /// </summary>
        private void Panel3_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        /// <summary>
        /// Panel2 has no other handler in this file; clicking it only hides Panel6.
        /// </summary>
        private void Panel2_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        /// <summary>
        /// The label click handlers from here to Label305_Click all do the same one thing, so every
        /// label wired to them acts as a dismiss area for Panel6. Hiding a panel that is already
        /// hidden changes nothing, so repeated clicks are harmless.
        /// </summary>
        private void Label304_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label299_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label297_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label298_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label303_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label286_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label296_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label306_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label307_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        /// <summary>
        /// Label308 is also the counter that Timer18 rewrites. Clicking it hides Panel6 like the
        /// other labels and leaves the count unchanged.
        /// </summary>
        private void Label308_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        /// <summary>
        /// Setting Visible to false again has no further effect when Panel6 is already closed.
        /// </summary>
        private void Label300_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        private void Label305_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }

        /// <summary>
        /// Label308.Text is the only place the tick count is stored; each tick reads the text, adds
        /// one and writes the text back, so anything else that changes Label308.Text also changes
        /// the count.
        /// </summary>
        private void Timer18_Tick(object sender, EventArgs e)
        {
            Label308.Text = Conversions.ToString(Conversions.ToDouble(Label308.Text) + 1.0);
            // The test compares strings, not numbers; false selects binary comparison, so only the
            // exact text "60" matches. A count that reaches a value such as "60.5" or "61" is
            // never equal to "60" and does not trigger the ping.
            if (Operators.CompareString(Label308.Text, "60", false) == 0)
            {
                // Resetting to "1" instead of "0" makes the cycle run 1, 2 … 60, so after the
                // first round a ping happens once every 59 ticks.
                Label308.Text = "1";
                try
                {
                    // Ping waits for a reply or a timeout before it returns, so this tick handler
                    // is held up for that long. A true result writes "online"; a false result
                    // leaves Label309 showing whatever it showed before.
                    if (My.MyProject.Computer.Network.Ping("www.vendor.example"))
                        Label309.Text = "online";
                }
                catch (Exception ex)
                {
                    // Any exception from Ping ends up here and writes the text "offonline" to
                    // Label309. This handler has no path that sets any other failure text.
                    ProjectData.SetProjectError(ex);
                    Label309.Text = "offonline";
                    ProjectData.ClearProjectError();
                }
            }
        }

        // Additional event handlers for FlowLayoutPanel and Panel controls
        private void FlowLayoutPanel1_MouseEnter(object sender, EventArgs e)
        {
            // Clears the border on 25 panels: every panel from Panel12 to Panel32, then Panel34 to
            // Panel37. Panel33 is not in the list. The hover handlers below only add borders, so
            // this handler and Panel3_MouseEnter are the only places in this file where a border
            // is removed. A panel added to the hover set needs a line here and in
            // Panel3_MouseEnter, or its border will stay on.
            Panel12.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel13.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel14.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel15.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel16.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel17.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel18.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel19.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel20.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel21.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel22.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel25.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel23.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel24.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel26.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel27.BorderStyle = System.Windows.Forms.BorderStyle.None;
            // The order of these assignments does not matter; each line only resets one panel's
            // own BorderStyle.
            Panel28.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel29.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel30.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel31.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel32.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel34.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel35.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel36.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel37.BorderStyle = System.Windows.Forms.BorderStyle.None;
        }

        private void Panel3_MouseEnter(object sender, EventArgs e)
        {
            // This is the same 25-panel reset as FlowLayoutPanel1_MouseEnter, so entering Panel3
            // also removes every hover border. The two lists have to be kept identical for both
            // reset areas to behave the same way.
            Panel12.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel13.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel14.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel15.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel16.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel17.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel18.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel19.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel20.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel21.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel22.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel25.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel23.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel24.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel26.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel27.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel28.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel29.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel30.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel31.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel32.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel34.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel35.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel36.BorderStyle = System.Windows.Forms.BorderStyle.None;
            Panel37.BorderStyle = System.Windows.Forms.BorderStyle.None;
        }

        /// <summary>
        /// Puts a single-line border on Panel12 when the pointer enters it. If the border is
        /// already FixedSingle, the empty branch skips the assignment, so entering Panel12 and then
        /// its related controls leaves the border as it is.
        /// </summary>
        private void Panel12_MouseEnter(object sender, EventArgs e)
        {
            if (Panel12.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// In Windows Forms, moving the pointer from a container onto one of its child controls
        /// raises MouseEnter on the child. Each control tied to Panel12 therefore has its own
        /// handler with the same body, so the border appears whichever of these controls the
        /// pointer enters first.
        /// </summary>
        private void label318_MouseEnter(object sender, EventArgs e)
        {
            if (Panel12.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Label446_MouseEnter(object sender, EventArgs e)
        {
            if (Panel12.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Seven handlers target Panel12: Panel12, label318, Label446, button93, Picturebox70,
        /// Picturebox40 and Progressbar32. The Panel12 they set is the same one the reset handlers
        /// clear.
        /// </summary>
        private void button93_MouseEnter(object sender, EventArgs e)
        {
            if (Panel12.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Picturebox70_MouseEnter(object sender, EventArgs e)
        {
            if (Panel12.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Picturebox40_MouseEnter(object sender, EventArgs e)
        {
            if (Panel12.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Hovering a progress bar highlights Panel12 too. Nothing here clears Panel12's border
        /// when the pointer leaves it, so the border stays until FlowLayoutPanel1 or Panel3 is
        /// entered.
        /// </summary>
        private void Progressbar32_MouseEnter(object sender, EventArgs e)
        {
            if (Panel12.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel13. Entering Panel13 straight after Panel12 leaves both bordered,
        /// because no handler here clears the previous panel.
        /// </summary>
        private void Panel13_MouseEnter(object sender, EventArgs e)
        {
            if (Panel13.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// label319 is tied to Panel13, so this handler sets Panel13's border, not its own.
        /// </summary>
        private void label319_MouseEnter(object sender, EventArgs e)
        {
            if (Panel13.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Label447_MouseEnter(object sender, EventArgs e)
        {
            if (Panel13.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Seven handlers target Panel13: Panel13, label319, Label447, Picturebox73, Picturebox42,
        /// button99 and Progressbar33.
        /// </summary>
        private void Picturebox73_MouseEnter(object sender, EventArgs e)
        {
            if (Panel13.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Picturebox42_MouseEnter(object sender, EventArgs e)
        {
            if (Panel13.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void button99_MouseEnter(object sender, EventArgs e)
        {
            if (Panel13.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Progressbar33_MouseEnter(object sender, EventArgs e)
        {
            if (Panel13.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel14. Its group has seven handlers, ending with
        /// progressbar34_MouseEnter.
        /// </summary>
        private void Panel14_MouseEnter(object sender, EventArgs e)
        {
            if (Panel14.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label320_MouseEnter(object sender, EventArgs e)
        {
            if (Panel14.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label450_MouseEnter(object sender, EventArgs e)
        {
            if (Panel14.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Picturebox76 and Picturebox44 both set Panel14. Which panel a control highlights is
        /// decided by the handler body, not by the number in the control's name.
        /// </summary>
        private void Picturebox76_MouseEnter(object sender, EventArgs e)
        {
            if (Panel14.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Picturebox44_MouseEnter(object sender, EventArgs e)
        {
            if (Panel14.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void button100_MouseEnter(object sender, EventArgs e)
        {
            if (Panel14.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar34_MouseEnter(object sender, EventArgs e)
        {
            if (Panel14.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel15. Its seven handlers run through ProgressBar35_MouseEnter.
        /// </summary>
        private void Panel15_MouseEnter(object sender, EventArgs e)
        {
            if (Panel15.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label321_MouseEnter(object sender, EventArgs e)
        {
            if (Panel15.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Label451_MouseEnter(object sender, EventArgs e)
        {
            if (Panel15.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Picturebox79_MouseEnter(object sender, EventArgs e)
        {
            if (Panel15.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Picturebox45_MouseEnter(object sender, EventArgs e)
        {
            if (Panel15.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Button101 belongs to Panel15's group, following button93, button99 and button100 for
        /// Panel12 to Panel14.
        /// </summary>
        private void Button101_MouseEnter(object sender, EventArgs e)
        {
            if (Panel15.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void ProgressBar35_MouseEnter(object sender, EventArgs e)
        {
            if (Panel15.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel16. The group is Panel16, label322, Label452, picturebox82,
        /// picturebox46, Button102 and ProgressBar36.
        /// </summary>
        private void Panel16_MouseEnter(object sender, EventArgs e)
        {
            if (Panel16.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label322_MouseEnter(object sender, EventArgs e)
        {
            if (Panel16.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Label452_MouseEnter(object sender, EventArgs e)
        {
            if (Panel16.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox82_MouseEnter(object sender, EventArgs e)
        {
            if (Panel16.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox46_MouseEnter(object sender, EventArgs e)
        {
            if (Panel16.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Button102 is the last button in the run that matches panel order; from Panel17 on, the
        /// button numbers do not follow the panels.
        /// </summary>
        private void Button102_MouseEnter(object sender, EventArgs e)
        {
            if (Panel16.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void ProgressBar36_MouseEnter(object sender, EventArgs e)
        {
            if (Panel16.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel17. Its group has seven handlers, ending with
        /// progressbar37_MouseEnter.
        /// </summary>
        private void Panel17_MouseEnter(object sender, EventArgs e)
        {
            if (Panel17.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label323_MouseEnter(object sender, EventArgs e)
        {
            if (Panel17.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label453_MouseEnter(object sender, EventArgs e)
        {
            if (Panel17.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox87_MouseEnter(object sender, EventArgs e)
        {
            if (Panel17.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox47_MouseEnter(object sender, EventArgs e)
        {
            if (Panel17.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Button107 highlights Panel17, while Button106 highlights Panel18 and Button105
        /// highlights Panel19. The button numbers count down as the panel numbers go up.
        /// </summary>
        private void Button107_MouseEnter(object sender, EventArgs e)
        {
            if (Panel17.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar37_MouseEnter(object sender, EventArgs e)
        {
            if (Panel17.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel18. Its group has seven handlers, ending with
        /// progressbar38_MouseEnter.
        /// </summary>
        private void Panel18_MouseEnter(object sender, EventArgs e)
        {
            if (Panel18.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label324_MouseEnter(object sender, EventArgs e)
        {
            if (Panel18.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label454_MouseEnter(object sender, EventArgs e)
        {
            if (Panel18.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox88_MouseEnter(object sender, EventArgs e)
        {
            if (Panel18.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox48_MouseEnter(object sender, EventArgs e)
        {
            if (Panel18.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Button106 sets Panel18's border, not Panel17's, even though it comes one number before
        /// Button107.
        /// </summary>
        private void Button106_MouseEnter(object sender, EventArgs e)
        {
            if (Panel18.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar38_MouseEnter(object sender, EventArgs e)
        {
            if (Panel18.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel19. Its group has seven handlers, ending with
        /// progressbar39_MouseEnter.
        /// </summary>
        private void Panel19_MouseEnter(object sender, EventArgs e)
        {
            if (Panel19.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label325_MouseEnter(object sender, EventArgs e)
        {
            if (Panel19.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label455_MouseEnter(object sender, EventArgs e)
        {
            if (Panel19.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox91_MouseEnter(object sender, EventArgs e)
        {
            if (Panel19.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox49_MouseEnter(object sender, EventArgs e)
        {
            if (Panel19.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Button105 is tied to Panel19 in the descending run of button numbers.
        /// </summary>
        private void Button105_MouseEnter(object sender, EventArgs e)
        {
            if (Panel19.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar39_MouseEnter(object sender, EventArgs e)
        {
            if (Panel19.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel20, but its group has only six handlers: Panel20, label326,
        /// Label456, PictureBox50, Button104 and ProgressBar31.
        /// </summary>
        private void Panel20_MouseEnter(object sender, EventArgs e)
        {
            if (Panel20.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label326_MouseEnter(object sender, EventArgs e)
        {
            if (Panel20.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Label456_MouseEnter(object sender, EventArgs e)
        {
            if (Panel20.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void PictureBox50_MouseEnter(object sender, EventArgs e)
        {
            if (Panel20.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button104_MouseEnter(object sender, EventArgs e)
        {
            if (Panel20.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// ProgressBar31 highlights Panel20, although the other progress bars count upward from 32
        /// for Panel12. Go by the handler bodies, not by the control numbers.
        /// </summary>
        private void ProgressBar31_MouseEnter(object sender, EventArgs e)
        {
            if (Panel20.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel21. Its group has seven handlers, ending with
        /// Progressbar40_MouseEnter.
        /// </summary>
        private void Panel21_MouseEnter(object sender, EventArgs e)
        {
            if (Panel21.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label327_MouseEnter(object sender, EventArgs e)
        {
            if (Panel21.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label457_MouseEnter(object sender, EventArgs e)
        {
            if (Panel21.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Picturebox94_MouseEnter(object sender, EventArgs e)
        {
            if (Panel21.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Picturebox51_MouseEnter(object sender, EventArgs e)
        {
            if (Panel21.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Button103 continues the descending button run and highlights Panel21.
        /// </summary>
        private void Button103_MouseEnter(object sender, EventArgs e)
        {
            if (Panel21.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Progressbar40_MouseEnter(object sender, EventArgs e)
        {
            if (Panel21.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Same pattern for Panel22. Its group has seven handlers, ending with
        /// progressbar41_MouseEnter.
        /// </summary>
        private void Panel22_MouseEnter(object sender, EventArgs e)
        {
            if (Panel22.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label328_MouseEnter(object sender, EventArgs e)
        {
            if (Panel22.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label458_MouseEnter(object sender, EventArgs e)
        {
            if (Panel22.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox95_MouseEnter(object sender, EventArgs e)
        {
            if (Panel22.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox52_MouseEnter(object sender, EventArgs e)
        {
            if (Panel22.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Button117 is tied to Panel22, outside the 103–107 run used for Panel17 to Panel21.
        /// </summary>
        private void Button117_MouseEnter(object sender, EventArgs e)
        {
            if (Panel22.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar41_MouseEnter(object sender, EventArgs e)
        {
            if (Panel22.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        /// <summary>
        /// Panel25 has only its own MouseEnter handler here, so entering one of its child controls
        /// does not set its border. Panel23, Panel24 and Panel26 to Panel37 are cleared by the
        /// reset handlers, but no handler in this file highlights them.
        /// </summary>
        private void Panel25_MouseEnter(object sender, EventArgs e)
        {
            if (Panel25.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }
    }
}
