#pragma warning disable 1591

namespace MiroTro
{
    public partial class Form1
    {
        /// <summary>
        /// Keeps no state of its own: every decision is read from control properties (two timers'
        /// Enabled flags, CheckBox2.Checked, Label195.Text, the Visible flags of the listed labels)
        /// and every result is written back to controls. Calling it twice with the same inputs
        /// therefore gives the same layout. The two passes always run in this order, and the second
        /// can overwrite the Button158, Button159, Label503 and CheckBox2 settings made by the
        /// first.
        /// </summary>
        private void Timer58_Tick(object sender, System.EventArgs e)
        {
            // Timer53 and Timer59 lead to identical branches, so the run counts as active when
            // either is enabled, and the stopped branch runs only when both are off. Example:
            // Timer53 off and Timer59 on takes the second branch and still shows the running text.
            if (Timer53.Enabled)
            {
                // This exact string is what the second pass compares against later in the same
                // call. The text here and in those comparisons must stay identical character for
                // character, or a visible listed label will always force the stopped button
                // states.
                Label421.Text = "(Install All Module Running)";
                // While running, Button158 is disabled and Button159 enabled. Every stopped
                // outcome sets Button159 to false, so Button159 ends enabled only when Label421
                // holds the running text.
                Button158.Enabled = false;
                Button159.Enabled = true;
                Label503.Visible = true;
                // Raising Label503 in z-order here pairs with raising CheckBox2 in the stopped
                // outcomes; whichever of the two was brought to front last is drawn on top
                // wherever they overlap.
                Label503.BringToFront();
                // Taking CheckBox2 out of the tab order stops Tab navigation from landing on it
                // while the run is active; every stopped outcome sets TabStop back to true.
                CheckBox2.TabStop = false;
            }
            else if (Timer59.Enabled)
            {
                // Same settings as the Timer53 branch. The two must be changed together, or the
                // shown state would depend on which of the two timers happens to be enabled.
                Label421.Text = "(Install All Module Running)";
                Button158.Enabled = false;
                Button159.Enabled = true;
                Label503.Visible = true;
                Label503.BringToFront();
                CheckBox2.TabStop = false;
            }
            else
            {
                // The stopped text written here makes every comparison in the second pass fail. As
                // a result, any visible listed label later drives both Button158 and Button159 to
                // disabled.
                Label421.Text = "(Install All Module Stopped)";
                // All eighteen buttons are moved to (456, 8) only in the stopped case. In the
                // running case this pass leaves their positions untouched, so they stay wherever
                // an earlier call or other code put them.
                Button93.Location = new System.Drawing.Point(456, 8);
                Button99.Location = new System.Drawing.Point(456, 8);
                Button100.Location = new System.Drawing.Point(456, 8);
                Button101.Location = new System.Drawing.Point(456, 8);
                Button102.Location = new System.Drawing.Point(456, 8);
                Button107.Location = new System.Drawing.Point(456, 8);
                Button106.Location = new System.Drawing.Point(456, 8);
                Button105.Location = new System.Drawing.Point(456, 8);
                Button104.Location = new System.Drawing.Point(456, 8);
                Button103.Location = new System.Drawing.Point(456, 8);
                Button114.Location = new System.Drawing.Point(456, 8);
                Button108.Location = new System.Drawing.Point(456, 8);
                Button111.Location = new System.Drawing.Point(456, 8);
                Button110.Location = new System.Drawing.Point(456, 8);
                Button109.Location = new System.Drawing.Point(456, 8);
                Button123.Location = new System.Drawing.Point(456, 8);
                Button122.Location = new System.Drawing.Point(456, 8);
                Button120.Location = new System.Drawing.Point(456, 8);
                // CheckBox2.Checked is tested first. Because of the else-if, Label195.Text is
                // parsed only when the box is unchecked, so the content of Label195 has no effect
                // while the box is checked.
                if (CheckBox2.Checked)
                {
                    // A checked CheckBox2 and a Label195 value of at least 1 give the same result:
                    // Button158 enabled, Button159 disabled, Label503 hidden, and CheckBox2 raised
                    // and back in the tab order.
                    Button158.Enabled = true;
                    Button159.Enabled = false;
                    // Label503 is hidden in every stopped outcome; only the running settings make
                    // it visible.
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
                else if (Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(Label195.Text) >= 1D)
                {
                    Button158.Enabled = true;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
                else
                {
                    // Reached with CheckBox2 unchecked and a Label195 value below 1, zero and
                    // negatives included. Both buttons end disabled until one of those two inputs
                    // changes or a timer is enabled.
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }

            // Only the first visible label is acted on, in the fixed order 446, 447, 450 to 457,
            // 462 to 468, 470; later labels are ignored even if also visible. When none of them is
            // visible, the first pass's positions and button states stand unchanged. The nth label
            // in this order is paired with the nth button in the first pass's list (93, 99, 100,
            // 101, 102, 107 down to 103, 114, 108, 111, 110, 109, 123, 122, 120).
            if (Label446.Visible)
            {
                // Each branch moves seventeen of the eighteen buttons to (581, 8) and leaves out
                // exactly one, here Button93. The left-out button keeps its current location,
                // which is (456, 8) if the stopped branch ran earlier in this call.
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                // Label421.Text was set by the first pass in this same call, so this test reads
                // the run state just computed. The ?? "" turns a null text into an empty string,
                // which compares as not running.
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    // Running: repeats the first pass's running settings, so in the running case
                    // this pass changes only button positions.
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    // Not running: Button158 is forced off here even when the first pass enabled
                    // it because CheckBox2 was checked or Label195 was at least 1. A visible
                    // listed label therefore overrides both of those inputs. Example: CheckBox2
                    // checked and Label446 visible leaves Button158 and Button159 both disabled.
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label447.Visible)
            {
                // Reached only when Label446 is hidden and Label447 is visible. Button99 is the
                // one left out of the move, while Button93, which the previous branch skipped, is
                // moved here.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                // As in every branch, the status text alone chooses between the two outcomes.
                // Running enables only Button159 and shows Label503; otherwise both buttons are
                // disabled whatever CheckBox2 or Label195 hold.
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label450.Visible)
            {
                // Label450 pairs with Button100, the button not moved. This method never reads
                // Label448 or Label449, so their visibility has no effect on this pass.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label451.Visible)
            {
                // Label451 pairs with Button101. Example: with Label451 and Label455 both visible,
                // this branch wins because it is tested first, so Button105 is moved to (581, 8)
                // and Button101 is not.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label452.Visible)
            {
                // Label452, fifth in the chain, pairs with Button102, fifth in the first pass's
                // list, and is left out of the move.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label453.Visible)
            {
                // Label453 pairs with Button107, the sixth entry in both lists. Buttons 107 to 103
                // appear in descending order, so Label453 maps to Button107 and Label457 to
                // Button103.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label454.Visible)
            {
                // Label454 pairs with Button106. Every branch lists the same seventeen assignments
                // in the same order apart from its own omitted button. Adding a button to this
                // scheme therefore means adding it to the stopped-case list and to every branch
                // except the one paired with it.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label455.Visible)
            {
                // Label455 pairs with Button105. The seventeen moved buttons all receive the same
                // point, so after this branch they share one location and only Button105 can sit
                // elsewhere.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label456.Visible)
            {
                // Label456 pairs with Button104. If the run is active, the first pass moved
                // nothing, so Button104 keeps the location it had before this call. That can be
                // (581, 8) from an earlier call in which a different label was visible.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label457.Visible)
            {
                // Label457 pairs with Button103, the last of the descending 107-to-103 group; the
                // chain then jumps to Label462.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label462.Visible)
            {
                // Label462 pairs with Button114, eleventh in both orders. Example trace while
                // stopped with only Label462 visible: the first pass sets all eighteen buttons to
                // (456, 8), then this branch moves every button except Button114 to (581, 8),
                // leaving Button114 alone at (456, 8).
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label463.Visible)
            {
                // Label463 pairs with Button108. The seventeen moves happen before the status test
                // and do not depend on it, so the run state affects only where the left-out button
                // sits.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label464.Visible)
            {
                // Label464 pairs with Button111. The first pass lists 108, 111, 110, 109, which is
                // not numeric order, and the pairing follows that listed order, so Label464 maps
                // to Button111 and Label465 to Button110.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label465.Visible)
            {
                // Label465 pairs with Button110; the status test below gives the same two outcomes
                // as in every other branch.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label466.Visible)
            {
                // Label466 pairs with Button109, the last of the 108, 111, 110, 109 group.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label467.Visible)
            {
                // Label467 pairs with Button123. The next two labels take Button122 and Button120,
                // again following the listed rather than the numeric order.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label468.Visible)
            {
                // Label468 pairs with Button122. Label469 is never tested, so the chain moves
                // straight on to Label470.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button120.Location = new System.Drawing.Point(581, 8);
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
            else if (Label470.Visible)
            {
                // Label470 is the last label checked and pairs with Button120, the final entry in
                // the button list. If it is hidden too, no branch runs and the method ends with
                // the first pass's layout and button states in place.
                Button93.Location = new System.Drawing.Point(581, 8);
                Button99.Location = new System.Drawing.Point(581, 8);
                Button100.Location = new System.Drawing.Point(581, 8);
                Button101.Location = new System.Drawing.Point(581, 8);
                Button102.Location = new System.Drawing.Point(581, 8);
                Button107.Location = new System.Drawing.Point(581, 8);
                Button106.Location = new System.Drawing.Point(581, 8);
                Button105.Location = new System.Drawing.Point(581, 8);
                Button104.Location = new System.Drawing.Point(581, 8);
                Button103.Location = new System.Drawing.Point(581, 8);
                Button114.Location = new System.Drawing.Point(581, 8);
                Button108.Location = new System.Drawing.Point(581, 8);
                Button111.Location = new System.Drawing.Point(581, 8);
                Button110.Location = new System.Drawing.Point(581, 8);
                Button109.Location = new System.Drawing.Point(581, 8);
                Button123.Location = new System.Drawing.Point(581, 8);
                Button122.Location = new System.Drawing.Point(581, 8);
                // The same status test as in the other branches; with Label470 visible and the run
                // stopped, Button158 ends disabled even if CheckBox2 is checked.
                if ((Label421.Text ?? "") == "(Install All Module Running)")
                {
                    Button158.Enabled = false;
                    Button159.Enabled = true;
                    Label503.Visible = true;
                    Label503.BringToFront();
                    CheckBox2.TabStop = false;
                }
                else
                {
                    Button158.Enabled = false;
                    Button159.Enabled = false;
                    Label503.Visible = false;
                    CheckBox2.BringToFront();
                    CheckBox2.TabStop = true;
                }
            }
        }
    }
}

#pragma warning restore 1591
