/*
 * Runs the step-by-step install sequence on this form. A timer tick reads the current step from
 * Label8 and decides whether that step's item has failed, has stopped running, or is still
 * pending. A click handler starts or downloads the installer for one item. The two handlers share
 * state only through control properties: label texts act as counters and flags, a button's Enabled
 * state marks whether its item is still in progress, and a row panel's Visible state keeps the
 * tick waiting. The click handler raises Label443 on each launch and turns a third click into "3".
 * The tick reads that "3" at step 31 as a failure and shows the error panel.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Security;
using System.Security.Cryptography;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using MiroTro.My;


namespace MiroTro
{
	public partial class Form1 : Form
	{
		/// <summary>
		/// Polls Label8 and handles steps 50 down to 25, plus a final Button145 check. Each step
		/// gets its own if rather than else-if, so every block is evaluated on each tick. When
		/// nothing resolves, the timer stays enabled and the same step is checked again on the next
		/// tick.
		/// </summary>
		private void Timer53_Tick(object sender, EventArgs e)
		{
			// CompareString with false does a binary text comparison and returns 0 only on an
			// exact match. A step text of "050" or " 50" therefore matches no block.
			bool flag = Operators.CompareString(Label8.Text, "50", false) == 0;
			if (flag)
			{
				// For step 50, Label424 holds the attempt count as text. The value "3" is the
				// failure mark that the item's click handler writes on its third attempt.
				bool flag2 = Operators.CompareString(Label424.Text, "3", false) == 0;
				if (flag2)
				{
					// The timer is stopped before the error is shown, so later ticks cannot show
					// the same failure again while the panel is up.
					Timer53.Enabled = false;
					// The error container is placed at a fixed position and size each time rather
					// than keeping its last layout.
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					// BringToFront puts the container on top of the overlapping controls on the
					// form so the message is not hidden.
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Microsoft® Edge Web Browser.";
					// Moving Panel43 to child index 1 places it second in the flow order, directly
					// after whatever control sits at index 0.
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					// Resetting the count to "0" restarts counting for a retry: the next launches
					// raise it to "1" and "2" before a third click marks "3" again.
					Label424.Text = "0";
					// The item's button is re-enabled so the user can retry from the same row.
					Button93.Enabled = true;
				}
				else
				{
					// The click handler disables its button while work runs. An enabled button
					// here is read as the item no longer being in progress, and the sequence moves
					// on through Timer59.
					bool enabled = Button93.Enabled;
					if (enabled)
					{
						Timer53.Enabled = false;
						// Timer59 only starts after this timer stops, so the two do not poll at
						// the same time.
						Timer59.Enabled = true;
					}
					else
					{
						// While the row panel is visible the tick does nothing and waits. Once it
						// is hidden and the button is still disabled, the sequence continues
						// through Button158.
						bool visible = Panel12.Visible;
						if (!visible)
						{
							Timer53.Enabled = false;
							// Button158's click handler is called directly with Button158 as
							// sender and empty event data, the same as a user click in code.
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 49 follows the same three outcomes using Label423 as the attempt count,
			// Button99 as the item button and Panel13 as the row that keeps the tick waiting.
			bool flag3 = Operators.CompareString(Label8.Text, "49", false) == 0;
			if (flag3)
			{
				bool flag4 = Operators.CompareString(Label423.Text, "3", false) == 0;
				if (flag4)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Google® Chrome Web Browser.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label423.Text = "0";
					Button99.Enabled = true;
				}
				else
				{
					bool enabled2 = Button99.Enabled;
					if (enabled2)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible2 = Panel13.Visible;
						if (!visible2)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 48 uses Label426 for attempts, Button100 for the item and Panel14 as the
			// waiting row.
			bool flag5 = Operators.CompareString(Label8.Text, "48", false) == 0;
			if (flag5)
			{
				bool flag6 = Operators.CompareString(Label426.Text, "3", false) == 0;
				if (flag6)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Mozilla® Firefox™ Web Browser.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label426.Text = "0";
					Button100.Enabled = true;
				}
				else
				{
					bool enabled3 = Button100.Enabled;
					if (enabled3)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible3 = Panel14.Visible;
						if (!visible3)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 47 uses Label427 for attempts, Button101 for the item and Panel15 as the
			// waiting row.
			bool flag7 = Operators.CompareString(Label8.Text, "47", false) == 0;
			if (flag7)
			{
				bool flag8 = Operators.CompareString(Label427.Text, "3", false) == 0;
				if (flag8)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Adobe® Acrobat™ Reader DC.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label427.Text = "0";
					Button101.Enabled = true;
				}
				else
				{
					bool enabled4 = Button101.Enabled;
					if (enabled4)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible4 = Panel15.Visible;
						if (!visible4)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 46 uses Label428 for attempts, Button102 for the item and Panel16 as the
			// waiting row.
			bool flag9 = Operators.CompareString(Label8.Text, "46", false) == 0;
			if (flag9)
			{
				bool flag10 = Operators.CompareString(Label428.Text, "3", false) == 0;
				if (flag10)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Oracle® Java™ x86.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label428.Text = "0";
					Button102.Enabled = true;
				}
				else
				{
					bool enabled5 = Button102.Enabled;
					if (enabled5)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible5 = Panel16.Visible;
						if (!visible5)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 45 uses Label429 for attempts, Button107 for the item and Panel17 as the
			// waiting row. Button numbers do not follow the step order, so check each block before
			// reusing a pattern.
			bool flag11 = Operators.CompareString(Label8.Text, "45", false) == 0;
			if (flag11)
			{
				bool flag12 = Operators.CompareString(Label429.Text, "3", false) == 0;
				if (flag12)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing VLC® Media Player.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label429.Text = "0";
					Button107.Enabled = true;
				}
				else
				{
					bool enabled6 = Button107.Enabled;
					if (enabled6)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible6 = Panel17.Visible;
						if (!visible6)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 44 uses Label430 for attempts, Button106 for the item and Panel18 as the
			// waiting row.
			bool flag13 = Operators.CompareString(Label8.Text, "44", false) == 0;
			if (flag13)
			{
				bool flag14 = Operators.CompareString(Label430.Text, "3", false) == 0;
				if (flag14)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing LibreOffice.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label430.Text = "0";
					Button106.Enabled = true;
				}
				else
				{
					bool enabled7 = Button106.Enabled;
					if (enabled7)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible7 = Panel18.Visible;
						if (!visible7)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 43 uses Label431, Button105 and Panel19. It is the only step here that also
			// clears Label166 when it moves on.
			bool flag15 = Operators.CompareString(Label8.Text, "43", false) == 0;
			if (flag15)
			{
				bool flag16 = Operators.CompareString(Label431.Text, "3", false) == 0;
				if (flag16)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Apple® iTunes™.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label431.Text = "0";
					Button105.Enabled = true;
				}
				else
				{
					bool enabled8 = Button105.Enabled;
					if (enabled8)
					{
						Timer53.Enabled = false;
						// Label166 is set to "0" before the hand-off on both non-failure paths of
						// this step. The failure path leaves it unchanged.
						Label166.Text = "0";
						Timer59.Enabled = true;
					}
					else
					{
						bool visible8 = Panel19.Visible;
						if (!visible8)
						{
							Timer53.Enabled = false;
							Label166.Text = "0";
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 42 uses Label432 for attempts, Button104 for the item and Panel20 as the
			// waiting row.
			bool flag17 = Operators.CompareString(Label8.Text, "42", false) == 0;
			if (flag17)
			{
				bool flag18 = Operators.CompareString(Label432.Text, "3", false) == 0;
				if (flag18)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing CCleaner®.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label432.Text = "0";
					Button104.Enabled = true;
				}
				else
				{
					bool enabled9 = Button104.Enabled;
					if (enabled9)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible9 = Panel20.Visible;
						if (!visible9)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 41 uses Label433 for attempts, Button103 for the item and Panel21 as the
			// waiting row.
			bool flag19 = Operators.CompareString(Label8.Text, "41", false) == 0;
			if (flag19)
			{
				bool flag20 = Operators.CompareString(Label433.Text, "3", false) == 0;
				if (flag20)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Oracle® Java™ x64.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label433.Text = "0";
					Button103.Enabled = true;
				}
				else
				{
					bool enabled10 = Button103.Enabled;
					if (enabled10)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible10 = Panel21.Visible;
						if (!visible10)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 40 uses Label434, Button117 and Panel22. Its message reports a removal rather
			// than an install, but the attempt logic is the same.
			bool flag21 = Operators.CompareString(Label8.Text, "40", false) == 0;
			if (flag21)
			{
				bool flag22 = Operators.CompareString(Label434.Text, "3", false) == 0;
				if (flag22)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem removing Adobe® Flash™ Player for Firefox™.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label434.Text = "0";
					Button117.Enabled = true;
				}
				else
				{
					bool enabled11 = Button117.Enabled;
					if (enabled11)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible11 = Panel22.Visible;
						if (!visible11)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 39 uses Label435, Button116 and Panel25. It is also a removal step, and its
			// panel number is out of sequence with its neighbours.
			bool flag23 = Operators.CompareString(Label8.Text, "39", false) == 0;
			if (flag23)
			{
				bool flag24 = Operators.CompareString(Label435.Text, "3", false) == 0;
				if (flag24)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem removing Adobe® Flash™ Player for IE.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label435.Text = "0";
					Button116.Enabled = true;
				}
				else
				{
					bool enabled12 = Button116.Enabled;
					if (enabled12)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible12 = Panel25.Visible;
						if (!visible12)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 38 uses Label436 for attempts, Button113 for the item and Panel23 as the
			// waiting row.
			bool flag25 = Operators.CompareString(Label8.Text, "38", false) == 0;
			if (flag25)
			{
				bool flag26 = Operators.CompareString(Label436.Text, "3", false) == 0;
				if (flag26)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Microsoft® Edge Insider Beta Web Browser.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label436.Text = "0";
					Button113.Enabled = true;
				}
				else
				{
					bool enabled13 = Button113.Enabled;
					if (enabled13)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible13 = Panel23.Visible;
						if (!visible13)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 37 uses Label437 for attempts, Button112 for the item and Panel24 as the
			// waiting row.
			bool flag27 = Operators.CompareString(Label8.Text, "37", false) == 0;
			if (flag27)
			{
				bool flag28 = Operators.CompareString(Label437.Text, "3", false) == 0;
				if (flag28)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Microsoft® Edge Insider Dev Web Browser.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label437.Text = "0";
					Button112.Enabled = true;
				}
				else
				{
					bool enabled14 = Button112.Enabled;
					if (enabled14)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible14 = Panel24.Visible;
						if (!visible14)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 36 uses Label438 for attempts, Button114 for the item and Panel26 as the
			// waiting row.
			bool flag29 = Operators.CompareString(Label8.Text, "36", false) == 0;
			if (flag29)
			{
				bool flag30 = Operators.CompareString(Label438.Text, "3", false) == 0;
				if (flag30)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Brave® Web Browser.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label438.Text = "0";
					Button114.Enabled = true;
				}
				else
				{
					bool enabled15 = Button114.Enabled;
					if (enabled15)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible15 = Panel26.Visible;
						if (!visible15)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 35 uses Label439 for attempts, Button108 for the item and Panel27 as the
			// waiting row.
			bool flag31 = Operators.CompareString(Label8.Text, "35", false) == 0;
			if (flag31)
			{
				bool flag32 = Operators.CompareString(Label439.Text, "3", false) == 0;
				if (flag32)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing OpenOffice.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label439.Text = "0";
					Button108.Enabled = true;
				}
				else
				{
					bool enabled16 = Button108.Enabled;
					if (enabled16)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible16 = Panel27.Visible;
						if (!visible16)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 34 uses Label440 for attempts, Button111 for the item and Panel28 as the
			// waiting row.
			bool flag33 = Operators.CompareString(Label8.Text, "34", false) == 0;
			if (flag33)
			{
				bool flag34 = Operators.CompareString(Label440.Text, "3", false) == 0;
				if (flag34)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Windows® 7 Games.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label440.Text = "0";
					Button111.Enabled = true;
				}
				else
				{
					bool enabled17 = Button111.Enabled;
					if (enabled17)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible17 = Panel28.Visible;
						if (!visible17)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 33 uses Label441 for attempts, Button110 for the item and Panel29 as the
			// waiting row.
			bool flag35 = Operators.CompareString(Label8.Text, "33", false) == 0;
			if (flag35)
			{
				bool flag36 = Operators.CompareString(Label441.Text, "3", false) == 0;
				if (flag36)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Paint.NET®.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label441.Text = "0";
					Button110.Enabled = true;
				}
				else
				{
					bool enabled18 = Button110.Enabled;
					if (enabled18)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible18 = Panel29.Visible;
						if (!visible18)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 32 uses Label442 for attempts, Button109 for the item and Panel30 as the
			// waiting row.
			bool flag37 = Operators.CompareString(Label8.Text, "32", false) == 0;
			if (flag37)
			{
				bool flag38 = Operators.CompareString(Label442.Text, "3", false) == 0;
				if (flag38)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Windows® PowerToys.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label442.Text = "0";
					Button109.Enabled = true;
				}
				else
				{
					bool enabled19 = Button109.Enabled;
					if (enabled19)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible19 = Panel30.Visible;
						if (!visible19)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 31 pairs with Button123_Click below. That handler writes "3" into Label443 on
			// the click after the count reaches "2", and this block then reports the failure
			// through Panel43.
			bool flag39 = Operators.CompareString(Label8.Text, "31", false) == 0;
			if (flag39)
			{
				bool flag40 = Operators.CompareString(Label443.Text, "3", false) == 0;
				if (flag40)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Microsoft® Visual C++ 2017-2026 Redistributable x64.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label443.Text = "0";
					Button123.Enabled = true;
				}
				else
				{
					bool enabled20 = Button123.Enabled;
					if (enabled20)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible20 = Panel31.Visible;
						if (!visible20)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 30 uses Label444 for attempts, Button122 for the item and Panel32 as the
			// waiting row.
			bool flag41 = Operators.CompareString(Label8.Text, "30", false) == 0;
			if (flag41)
			{
				bool flag42 = Operators.CompareString(Label444.Text, "3", false) == 0;
				if (flag42)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Microsoft® Visual C++ 2017-2026 Redistributable x86.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label444.Text = "0";
					Button122.Enabled = true;
				}
				else
				{
					bool enabled21 = Button122.Enabled;
					if (enabled21)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible21 = Panel32.Visible;
						if (!visible21)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 29 uses Label445 for attempts, Button121 for the item and Panel33 as the
			// waiting row.
			bool flag43 = Operators.CompareString(Label8.Text, "29", false) == 0;
			if (flag43)
			{
				bool flag44 = Operators.CompareString(Label445.Text, "3", false) == 0;
				if (flag44)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing 24.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label445.Text = "0";
					Button121.Enabled = true;
				}
				else
				{
					bool enabled22 = Button121.Enabled;
					if (enabled22)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible22 = Panel33.Visible;
						if (!visible22)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 28 switches to Label504 for attempts, with Button120 for the item and Panel34
			// as the waiting row.
			bool flag45 = Operators.CompareString(Label8.Text, "28", false) == 0;
			if (flag45)
			{
				bool flag46 = Operators.CompareString(Label504.Text, "3", false) == 0;
				if (flag46)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Microsoft® Security Essentials.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label504.Text = "0";
					Button120.Enabled = true;
				}
				else
				{
					bool enabled23 = Button120.Enabled;
					if (enabled23)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible23 = Panel34.Visible;
						if (!visible23)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 27 uses Label509, Button119 and Panel35, and reports a removal on failure.
			bool flag47 = Operators.CompareString(Label8.Text, "27", false) == 0;
			if (flag47)
			{
				bool flag48 = Operators.CompareString(Label509.Text, "3", false) == 0;
				if (flag48)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem removing Adobe® Air™.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label509.Text = "0";
					Button119.Enabled = true;
				}
				else
				{
					bool enabled24 = Button119.Enabled;
					if (enabled24)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible24 = Panel35.Visible;
						if (!visible24)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 26 uses Label510 for attempts, Button118 for the item and Panel36 as the
			// waiting row.
			bool flag49 = Operators.CompareString(Label8.Text, "26", false) == 0;
			if (flag49)
			{
				bool flag50 = Operators.CompareString(Label510.Text, "3", false) == 0;
				if (flag50)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Adobe® Shockwave™ Player.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label510.Text = "0";
					Button118.Enabled = true;
				}
				else
				{
					bool enabled25 = Button118.Enabled;
					if (enabled25)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible25 = Panel36.Visible;
						if (!visible25)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// Step 25 is the last step handled here. It uses Label511 for attempts, Button115 for
			// the item and Panel37 as the waiting row.
			bool flag51 = Operators.CompareString(Label8.Text, "25", false) == 0;
			if (flag51)
			{
				bool flag52 = Operators.CompareString(Label511.Text, "3", false) == 0;
				if (flag52)
				{
					Timer53.Enabled = false;
					FlowLayoutPanel3.Location = new Point(400, 108);
					FlowLayoutPanel3.Size = new Size(310, 475);
					FlowLayoutPanel3.Visible = true;
					FlowLayoutPanel3.BringToFront();
					Panel43.Visible = true;
					Label425.Text = "Problem installing Defraggler®.";
					FlowLayoutPanel3.Controls.SetChildIndex(Panel43, 1);
					Label511.Text = "0";
					Button115.Enabled = true;
				}
				else
				{
					bool enabled26 = Button115.Enabled;
					if (enabled26)
					{
						Timer53.Enabled = false;
						Timer59.Enabled = true;
					}
					else
					{
						bool visible26 = Panel37.Visible;
						if (!visible26)
						{
							Timer53.Enabled = false;
							Button158_Click(Button158, EventArgs.Empty);
						}
					}
				}
			}

			// This check runs on every tick whatever the step. While Button145 is visible, polling
			// stops and the sequence goes straight to Button158's handler.
			bool flag53 = Button145.Visible;
			if (flag53)
			{
				Timer53.Enabled = false;
				Button158_Click(Button158, EventArgs.Empty);
			}
		}

		/// <summary>
		/// Starts one item, either by launching an installer file that is already present or by
		/// starting a download. Each launch raises Label443, which Timer53 reads at step 31 to
		/// detect repeated failure.
		/// </summary>
		private void Button123_Click(object sender, EventArgs e)
		{
			// If two launches have already been counted, this click does not launch again. It
			// marks the item as failed instead.
			bool flag = Operators.CompareString(Label443.Text, "2", false) == 0;
			if (flag)
			{
				// Timer52 is stopped when the item is marked failed and restarted in the error
				// path below.
				Timer52.Enabled = false;
				// Writing "3" is what the step 31 block of Timer53 treats as a failure.
				Label443.Text = "3";
			}
			else
			{
				// Whether the installer file exists in a fixed subfolder of the user's Desktop
				// decides between launching it now and downloading it first.
				bool flag2 = MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\VC_redistx64.exe");
				if (flag2)
				{
					Button123.Enabled = false;
					// Label416 records which path this click took: "1" for launching the local
					// file, "2" for the download branch below.
					Label416.Text = "1";
					// The row's status icon is copied from PictureBox39, so both paths show the
					// same image.
					PictureBox61.Image = PictureBox39.Image;
					PictureBox61.Visible = true;
					Label467.Visible = true;
					Label467.Text = "Updating...";
					// The row panel is enlarged to 555 by 80, which gives room for the status text
					// and icon.
					Panel31.Size = new Size(555, 80);
					// When Label196 shows the busy text, the installer is not started and the
					// attempt count is not raised.
					bool flag3 = Operators.CompareString(Label196.Text, "Your device is updating...", false) == 0;
					if (flag3)
					{
						bool enabled = Button158.Enabled;
						if (enabled)
						{
							// The wait message appears only while Button158 is enabled. Otherwise
							// the busy case shows nothing.
							MessageBox.Show("Your system is installing an update, please wait...", "Northwind Helpdesk");
						}
					}
					else
					{
						try
						{
							Label443.Text = Conversions.ToString(Conversions.ToDouble(Label443.Text) + 1.0);
							// Process.Start returns once the process is started and does not wait
							// for the installer to finish. Completion is left to the timers.
							Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\VC_redistx64.exe");
						}
						catch (Exception ex)
						{
							// SetProjectError records the exception in the Visual Basic runtime's
							// Err state, and ClearProjectError at the end of the block resets it.
							ProjectData.SetProjectError(ex);
							// Label408 is set to "1", Button123 is re-enabled for a retry, and
							// Timer20 and Timer53 are stopped so no timer acts on the failed item.
							Label408.Text = "1";
							Button123.Enabled = true;
							Timer20.Enabled = false;
							Timer53.Enabled = false;
							// Button158 is enabled and Button159 disabled, and Button146 regains
							// its tab stop.
							Button158.Enabled = true;
							Button159.Enabled = false;
							Button146.TabStop = true;
							FlowLayoutPanel3.Location = new Point(400, 108);
							FlowLayoutPanel3.Size = new Size(310, 475);
							FlowLayoutPanel3.Visible = true;
							FlowLayoutPanel3.BringToFront();
							// This error path shows Panel42 and Label410 rather than Panel43,
							// which the timer's failure path uses.
							Panel42.Visible = true;
							Label410.Visible = true;
							Label410.Text = "An error occured trying to install Microsoft® Visual C++ 2017-2026 Redistributable x64, please try again.";
							// Label350 is moved to child index 1 of the flow container, so it sits
							// second in the layout.
							FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
							// Timer52 is restarted after the error is shown. It is the same timer
							// the failed-attempt branch above stops.
							Timer52.Enabled = true;
							ProjectData.ClearProjectError();
						}
					}
				}
				else
				{
					Button123.Enabled = false;
					// "2" marks that this click took the download path, not the launch path.
					Label416.Text = "2";
					PictureBox61.Image = PictureBox39.Image;
					PictureBox61.Visible = true;
					Label467.Visible = true;
					Label467.Text = "Downloading...";
					Panel31.Size = new Size(555, 80);
					// The progress bar is shown only on the download path. The launch path shows
					// status text only.
					ProgressBar50.Visible = true;
					// The download is started by calling Button57's click handler directly with
					// Button57 as sender and empty event data.
					Button57_Click(Button57, EventArgs.Empty);
					// Timer56 is enabled after the download starts. This handler does not launch
					// the file when the download ends.
					Timer56.Enabled = true;
				}
			}
		}
	}
}
