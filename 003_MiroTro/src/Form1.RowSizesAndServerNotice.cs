/*
 * Form event handlers that switch, move and resize controls on the main window according to which
 * other controls are visible. Two polling timers repeatedly lay out button and row positions; a
 * third watches an INI flag and shows a notice inside FlowLayoutPanel3. Timer52 runs once per
 * enabling and hides that notice again, and Button146 dismisses it at once. Button143 and
 * Button145 switch to Panel8, close Form2 and add Panel5 to the same FlowLayoutPanel3 area. The
 * handlers share FlowLayoutPanel3, Button146.TabStop and Timer52, so any change to that notice
 * area affects all of them.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.IO.Ports;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security.Cryptography;
using System.Windows.Forms;


namespace MiroTro;

public partial class Form1 : Form
{

	private void PictureBox130_Click(object sender, EventArgs e)
	{
		Panel6.Visible = false;
	}

	/// <summary>
	/// Runs only when PictureBox130 becomes visible; hiding it again does not re-enable Button158
	/// and Button159 here.
	/// </summary>
	private void PictureBox130_VisibleChanged(object sender, EventArgs e)
	{
		if (PictureBox130.Visible)
		{
			Button158.Enabled = false;
			Button159.Enabled = false;
		}
	}

	/// <summary>
	/// Polls the layout: a visible Button64 or Button65 sits at x=452 when its neighbour (Button38
	/// or Button39) is shown, and at x=544 otherwise, shifting into the free slot.
	/// </summary>
	private void Timer49_Tick(object sender, EventArgs e)
	{
		if (Button64.Visible)
		{
			if (Button38.Visible)
			{
				Button64.Visible = true;
				Button64.Location = new Point(452, 17);
			}
			else
			{
				Button64.Visible = true;
				Button64.Location = new Point(544, 17);
			}
		}
		// Button65 is checked independently of Button64, so both can be moved in the same tick.
		if (!Button65.Visible)
		{
			return;
		}
		if (Button39.Visible)
		{
			Button65.Visible = true;
			Button65.Location = new Point(452, 17);
		}
		else
		{
			Button65.Visible = true;
			Button65.Location = new Point(544, 17);
		}
	}

	/// <summary>
	/// With Label188 shown, leaves the FlowLayoutPanel2/Panel6 view for Panel8 and also shows
	/// Panel5 in the notice area; otherwise a message appears only when Label197 reads exactly "0"
	/// (binary, case-sensitive comparison).
	/// </summary>
	private void Button143_Click(object sender, EventArgs e)
	{
		if (Label188.Visible)
		{
			FlowLayoutPanel2.Visible = false;
			Panel6.Visible = false;
			Panel8.Visible = true;
			Panel8.BringToFront();
			MiroTro.My.MyProject.Forms.Form2.Close();
			// Returning here when Panel5 is already shown keeps repeated clicks from laying out
			// FlowLayoutPanel3 and reinserting Panel5 again.
			if (Panel5.Visible)
			{
				return;
			}
			Button146.TabStop = true;
			FlowLayoutPanel3.Location = new Point(400, 108);
			FlowLayoutPanel3.Size = new Size(310, 475);
			FlowLayoutPanel3.Visible = true;
			FlowLayoutPanel3.BringToFront();
			Panel5.Visible = true;
			// Index 1 puts Panel5 second in FlowLayoutPanel3's flow order rather than at the end.
			FlowLayoutPanel3.Controls.SetChildIndex(Panel5, 1);
		}
		else if (Operators.CompareString(Label197.Text, "0", TextCompare: false) == 0)
		{
			MessageBox.Show(Label192.Text);
		}
	}

	/// <summary>
	/// Same sequence as Button143_Click, but gated on Label317 instead of Label188.
	/// </summary>
	private void Button145_Click(object sender, EventArgs e)
	{
		if (Label317.Visible)
		{
			FlowLayoutPanel2.Visible = false;
			Panel6.Visible = false;
			Panel8.Visible = true;
			Panel8.BringToFront();
			MiroTro.My.MyProject.Forms.Form2.Close();
			if (Panel5.Visible)
			{
				return;
			}
			Button146.TabStop = true;
			FlowLayoutPanel3.Location = new Point(400, 108);
			FlowLayoutPanel3.Size = new Size(310, 475);
			FlowLayoutPanel3.Visible = true;
			FlowLayoutPanel3.BringToFront();
			Panel5.Visible = true;
			FlowLayoutPanel3.Controls.SetChildIndex(Panel5, 1);
		}
		else if (Operators.CompareString(Label197.Text, "0", TextCompare: false) == 0)
		{
			MessageBox.Show(Label192.Text);
		}
	}

	/// <summary>
	/// Each tick sizes two rows and, when Panel3 is shown, decides what PictureBox129 and the main
	/// view should show.
	/// </summary>
	private void Timer50_Tick(object sender, EventArgs e)
	{
		if (!PictureBox46.Visible)
		{
			// Rows are 80 pixels high when their button is visible and 49 when it is not; e.g.
			// Button143 hidden gives Panel16 a size of 555x49. The row is left alone while
			// PictureBox46 or PictureBox51 is visible.
			if (Button143.Visible)
			{
				Panel16.Size = new Size(555, 80);
			}
			else
			{
				Panel16.Size = new Size(555, 49);
			}
		}
		if (!PictureBox51.Visible)
		{
			if (Button145.Visible)
			{
				Panel21.Size = new Size(555, 80);
			}
			else
			{
				Panel21.Size = new Size(555, 49);
			}
		}
		if (!Panel3.Visible)
		{
			return;
		}
		// The nested chain checks Panel12 through Panel37 in order; the innermost branch runs only
		// when Panel3 is shown and every one of those panels is hidden.
		if (!Panel12.Visible)
		{
			if (!Panel13.Visible)
			{
				if (!Panel14.Visible)
				{
					if (!Panel15.Visible)
					{
						if (!Panel16.Visible)
						{
							if (!Panel17.Visible)
							{
								if (!Panel18.Visible)
								{
									if (!Panel19.Visible)
									{
										if (!Panel20.Visible)
										{
											if (!Panel21.Visible)
											{
												if (!Panel22.Visible)
												{
													if (!Panel23.Visible)
													{
														if (!Panel24.Visible)
														{
															if (!Panel25.Visible)
															{
																if (!Panel26.Visible)
																{
																	if (!Panel27.Visible)
																	{
																		if (!Panel28.Visible)
																		{
																			if (!Panel29.Visible)
																			{
																				if (!Panel30.Visible)
																				{
																					if (!Panel31.Visible)
																					{
																						if (!Panel32.Visible)
																						{
																							if (!Panel33.Visible)
																							{
																								if (!Panel34.Visible)
																								{
																									if (!Panel35.Visible)
																									{
																										if (!Panel36.Visible)
																										{
																											if (!Panel37.Visible)
																											{
																												if (PictureBox130.Visible)
																												{
																													PictureBox129.Visible = false;
																												}
																												else if (Operators.CompareString(Label72.Text, "9600", TextCompare: false) == 0)
																												{
																													// The progress bars are cleared only while Timer3 is
																													// stopped, so a run in progress keeps its values.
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
																												else
																												{
																													PictureBox129.Visible = true;
																													Label286.Text = "Your device is updating...";
																												}
																											}
																											else
																											{
																												PictureBox129.Visible = false;
																											}
																										}
																										else
																										{
																											PictureBox129.Visible = false;
																										}
																									}
																									else
																									{
																										PictureBox129.Visible = false;
																									}
																								}
																								else
																								{
																									PictureBox129.Visible = false;
																								}
																							}
																							else
																							{
																								PictureBox129.Visible = false;
																							}
																						}
																						else
																						{
																							PictureBox129.Visible = false;
																						}
																					}
																					else
																					{
																						PictureBox129.Visible = false;
																					}
																				}
																				else
																				{
																					PictureBox129.Visible = false;
																				}
																			}
																			else
																			{
																				PictureBox129.Visible = false;
																			}
																		}
																		else
																		{
																			PictureBox129.Visible = false;
																		}
																	}
																	else
																	{
																		PictureBox129.Visible = false;
																	}
																}
																else
																{
																	PictureBox129.Visible = false;
																}
															}
															else
															{
																PictureBox129.Visible = false;
															}
														}
														else
														{
															PictureBox129.Visible = false;
														}
													}
												}
												else
												{
													PictureBox129.Visible = false;
												}
											}
											else
											{
												PictureBox129.Visible = false;
											}
										}
										else
										{
											PictureBox129.Visible = false;
										}
									}
									else
									{
										PictureBox129.Visible = false;
									}
								}
								else
								{
									PictureBox129.Visible = false;
								}
							}
							else
							{
								PictureBox129.Visible = false;
							}
						}
						else
						{
							PictureBox129.Visible = false;
						}
					}
					else
					{
						PictureBox129.Visible = false;
					}
				}
				else
				{
					PictureBox129.Visible = false;
				}
			}
			else
			{
				PictureBox129.Visible = false;
			}
		}
		else
		{
			PictureBox129.Visible = false;
		}
	}

	/// <summary>
	/// Each tick rereads the MAIN section key from the INI file whose path is in TextBox2.Text, and
	/// acts only when the value is exactly "1".
	/// </summary>
	private void Timer51_Tick(object sender, EventArgs e)
	{
		Label351.Text = ReadINI("MAIN", "SERVERCHANGEDECTION.TXT", TextBox2.Text);
		if (Operators.CompareString(Label351.Text, "1", TextCompare: false) == 0)
		{
			Button146.TabStop = true;
			FlowLayoutPanel3.Location = new Point(400, 108);
			FlowLayoutPanel3.Size = new Size(310, 475);
			FlowLayoutPanel3.Visible = true;
			FlowLayoutPanel3.BringToFront();
			Label350.Visible = true;
			// Label350 is placed second in FlowLayoutPanel3, as Panel5 is in Button143_Click.
			FlowLayoutPanel3.Controls.SetChildIndex(Label350, 1);
			// Writing "0" back to the key makes the notice appear once per change, not on every
			// tick while the flag stays "1".
			string applicationName = "MAIN";
			string keyName = "SERVERCHANGEDECTION.TXT";
			string lpString = "0";
			TextBox textBox;
			// The path goes through a local passed by reference and is then copied back into
			// TextBox2.Text, so any change the call makes to it appears in the text box.
			string lpFileName = (textBox = TextBox2).Text;
			WritePrivateProfileString(ref applicationName, ref keyName, ref lpString, ref lpFileName);
			textBox.Text = lpFileName;
			// Starting Timer52 hides the notice after one Timer52 interval unless Button146
			// dismisses it first.
			Timer52.Enabled = true;
		}
	}

	/// <summary>
	/// Acts once per enabling: the timer turns itself off, hides the notice labels and switches a
	/// visible Panel2 view over to Panel3.
	/// </summary>
	private void Timer52_Tick(object sender, EventArgs e)
	{
		Button146.TabStop = false;
		Label350.Visible = false;
		Label4.Visible = false;
		Label409.Visible = false;
		Timer52.Enabled = false;
		if (Panel2.Visible)
		{
			FlowLayoutPanel2.Visible = false;
			Panel2.Visible = false;
			Panel3.Visible = true;
			// Focus moves to Button158, and Button127 to Button129 are enabled, as part of the
			// Panel3 view.
			Button158.Select();
			Button127.Enabled = true;
			Button128.Enabled = true;
			Button129.Enabled = true;
		}
		// FlowLayoutPanel3 stays up while Panel44 is shown, so only the notice labels are removed
		// in that case.
		if (!Panel44.Visible)
		{
			FlowLayoutPanel3.Visible = false;
		}
	}

	/// <summary>
	/// Stops Timer52 first so that its pending tick cannot later switch the view from Panel2 to
	/// Panel3 after a manual dismissal.
	/// </summary>
	private void Button146_Click(object sender, EventArgs e)
	{
		Timer52.Enabled = false;
		Button146.TabStop = false;
		Label350.Visible = false;
		Label4.Visible = false;
		Label409.Visible = false;
		Panel42.Visible = false;
		Panel43.Visible = false;
		Label520.Visible = false;
		Panel44.Visible = false;
		// Unlike Timer52_Tick, FlowLayoutPanel3 is hidden here even when Panel44 was visible,
		// together with every panel and label the notice area can hold.
		FlowLayoutPanel3.Visible = false;
		Panel44.Visible = false;
		Panel5.Visible = false;
		Label237.Visible = false;
		Panel45.Visible = false;
		Label239.Visible = false;
		Label241.Visible = false;
		// Label522 is set to "1" only when Label521 is visible at the moment of dismissal;
		// otherwise its text is left as it was.
		if (Label521.Visible)
		{
			Label522.Text = "1";
		}
	}
}
