/*
 * Works out how long the running Windows build stays supported and shows the result on the form. A
 * single click handler reads the build number text in Label72, the edition kind in Label519, the
 * full OS name and the update revision from the registry, then runs a long chain of separate build
 * checks, each with its own fixed end date. Each matching check counts the days from now to its
 * end date through Label101, reformats that count as display text, and compares it as a string to
 * choose an ended, one-day or many-days message. The caption goes to Label100, the end line to
 * Label130, and PictureBox2 takes the image of PictureBox4 for ended states or PictureBox3
 * otherwise. The checks are plain if statements run top to bottom, so when more than one matches,
 * the last one to run decides what stays on screen.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace MiroTro
{
public partial class Form1 : System.Windows.Forms.Form
{
    /// <summary>
    /// Reads everything from labels, the registry and the runtime's OS information, and ignores
    /// sender and e. Label72 must hold the bare build number, because every build test is an exact
    /// ordinal string comparison: text with spaces or a revision suffix matches no block, and then
    /// Label100, Label130 and PictureBox2 keep whatever they showed before. Label244, Label519,
    /// Label527 and the Label233 to Label235 values must also be in place before the click, because
    /// nothing in this handler fills them.
    /// </summary>
    private void Button19_Click(object sender, EventArgs e)
    {
        // Reads the update build revision once for every caption below. The default argument is
        // null, so REG_UBR is null when the value name is absent. It stays an object, which is why
        // each caption joins it with ConcatenateObject rather than plain string concatenation.
        var REG_UBR = My.MyProject.Computer.Registry.GetValue(@"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "UBR", null);
        // Label258 must be set before the 17763 block, which compares it with exact Server 2019
        // edition names to choose between two end dates.
        Label258.Text = My.MyProject.Computer.Info.OSFullName;
        // Runs before any build test, so Label37 shows the build text even when no block below
        // matches.
        Label37.Text = Label72.Text;

        // Windows 11 25H2
        if (Operators.CompareString(Label72.Text, "26200", false) == 0)
        {
            // Build 26200 is handled only when Label519 holds exactly Client; any other text,
            // Server included, leaves this block with no output.
            if (Operators.CompareString(Label519.Text, "Client", false) == 0)
            {
                string strDateTime = Conversions.ToString(System.DateTime.Now);
                DateTime enteredDate = Convert.ToDateTime(strDateTime);
                // Days is filled only after one of the two branches below has written the count
                // into Label101.
                double Days;
                // When Label244 holds exactly dd-MMM-yy, the end date goes through text: the fixed
                // M/d/yyyy string is parsed, rewritten as d.M.yyyy, stored in Label2 and given to
                // DateDiff as a string. Otherwise the same calendar day goes in as a DateTime.
                // Both paths must name the same day, so changing an end date means editing the
                // string, the DateTime constructor and the label texts together.
                if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                {
                    // The literal is month first, so 10/13/2026 means 13 October 2026, the same
                    // day as the DateTime in the else branch.
                    string dateString = "10/13/2026";
                    // The provider is null, so ParseExact applies the pattern with the current
                    // culture's settings; M and d each accept one or two digits.
                    DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                    // Custom format d.M.yyyy puts the day first, uses literal dots and drops
                    // leading zeros, so 13 October 2026 becomes 13.10.2026.
                    string strippedDate = dTime.ToString("d.M.yyyy");
                    // Label2 keeps this text after the handler returns, and the next line reads it
                    // straight back as the end date.
                    Label2.Text = strippedDate;
                    // With interval d, DateDiff returns the whole number of days from now to the
                    // end date, negative once that date has passed. Passing Label2.Text selects
                    // the overload that takes object arguments, which turns the text back into a
                    // date using the current culture. FirstDayOfWeek and FirstWeekOfYear only
                    // affect week intervals, so they leave this day count unchanged.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }
                else
                {
                    // The same count taken from a DateTime built in code, so no text parsing is
                    // involved. If Now were midnight on 1 January 2026, the result would be 285.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2026, 10, 13), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }

                // The label is the only place the number is kept between steps, so it is read back
                // here as a double before being reformatted.
                Days = Conversions.ToDouble(Label101.Text);
                // N0 shows no decimals and adds the culture's group separator, so 1234 becomes
                // 1,234 under en-US. From here on, Label101 holds display text rather than a plain
                // number.
                Label101.Text = Days.ToString("N0");

                // These tests compare strings ordinally, not numbers. A count of 0 equals "0", and
                // a negative count with a leading minus sorts before "0", so both pick the ended
                // branch. Every positive count starts with a digit from 1 to 9 and sorts after
                // "0". Example: -10 and 0 end up here, 1 takes the singular branch, and 285 or
                // 1,234 take the plural branch.
                if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                {
                    // The caption is the OS name, the version tag ending in a dot, then the UBR
                    // value, so a revision of 1234 makes the caption end in v25H2.1234.
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v25H2.", REG_UBR)); // Form 1 OS Caption
                    // The ended text carries no day count, only the fixed end date.
                    Label130.Text = "Support Ended | 10/13/2026"; // Form 1 OS End Label
                    // PictureBox4 is the image source for every ended state in this handler, and
                    // PictureBox3 for every state that is still counting down.
                    PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                }
                else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                {
                    // Reached only when the formatted count is exactly "1", for example at
                    // midnight on 12 October 2026.
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v25H2.", REG_UBR)); // Form 1 OS Caption
                    // The singular word Day is used only for this exact "1" case.
                    Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/13/2026"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
                else
                {
                    // Any other positive count falls through to here, such as 285 or 1,234 with
                    // its group separator.
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v25H2.", REG_UBR)); // Form 1 OS Caption
                    // The formatted text, separators included, goes straight into the message, for
                    // example Support Ends: 1,234 Days.
                    Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/13/2026"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
            }
        }

        // Windows Server 2025 24H2
        if (Operators.CompareString(Label72.Text, "26100", false) == 0)
        {
            // Build 26100 is tested twice; this block takes it only when Label519 is exactly
            // Server, and the next block takes it only for Client. So at most one of the pair
            // writes output, and their order does not matter.
            if (Operators.CompareString(Label519.Text, "Server", false) == 0)
            {
                string strDateTime = Conversions.ToString(System.DateTime.Now);
                DateTime enteredDate = Convert.ToDateTime(strDateTime);
                double Days;
                if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                {
                    // The end date is 10 October 2034; with day and month both 10, the text form
                    // is 10.10.2034.
                    string dateString = "10/10/2034";
                    DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                    string strippedDate = dTime.ToString("d.M.yyyy");
                    Label2.Text = strippedDate;
                    // The Label2 text round-trips through DateDiff's object overload just as in
                    // the 26200 block.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }
                else
                {
                    // Direct DateTime path; from midnight on 10 October 2033 the count would be
                    // 365, since 2034 is not a leap year.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2034, 10, 10), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }

                Days = Conversions.ToDouble(Label101.Text);
                // A count in the thousands, such as 3,000, gains a separator here, which is why
                // the tests below cannot rely on numeric comparison.
                Label101.Text = Days.ToString("N0");

                // Ended once the count reaches 0 or goes negative, which is decided by the string
                // order described for the 26200 block.
                if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                {
                    // Both editions of build 26100 use the tag v24H2, followed by the revision
                    // from REG_UBR.
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v24H2.", REG_UBR)); // Form 1 OS Caption
                    Label130.Text = "Support Ended | 10/10/2034"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                }
                else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                    {
                        Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v24H2.", REG_UBR)); // Form 1 OS Caption
                        // The singular form applies only when exactly one whole day is counted.
                        Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/10/2034"; // Form 1 OS End Label
                        PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                    }
                    else
                        {
                            Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v24H2.", REG_UBR)); // Form 1 OS Caption
                            // The plural form covers every positive count other than 1.
                            Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/10/2034"; // Form 1 OS End Label
                            PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                        }
            }
        }

        // Windows 11 24H2
        if (Operators.CompareString(Label72.Text, "26100", false) == 0)
        {
            // Client edition of build 26100: the same end date as 26200, 13 October 2026, but the
            // caption tag is v24H2.
            if (Operators.CompareString(Label519.Text, "Client", false) == 0)
            {
                string strDateTime = Conversions.ToString(System.DateTime.Now);
                DateTime enteredDate = Convert.ToDateTime(strDateTime);
                double Days;
                if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                {
                    // Parsed under the current culture as month 10, day 13 and then written as
                    // 13.10.2026.
                    string dateString = "10/13/2026";
                    DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                    string strippedDate = dTime.ToString("d.M.yyyy");
                    Label2.Text = strippedDate;
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }
                else
                {
                    // The DateTime arguments are year, month and day, so this is 13 October 2026,
                    // matching the string above.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2026, 10, 13), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }

                Days = Conversions.ToDouble(Label101.Text);
                // From here on, Label101 keeps the formatted text that the message lines below
                // embed.
                Label101.Text = Days.ToString("N0");

                // A negative count, such as -10 ten days after the end, gives Support Ended.
                if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                {
                    // Caption pattern: OS name, v24H2, a dot, then the revision value.
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v24H2.", REG_UBR)); // Form 1 OS Caption
                    Label130.Text = "Support Ended | 10/13/2026"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                }
                else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v24H2.", REG_UBR)); // Form 1 OS Caption
                    // Singular text, with the same end date repeated in the label.
                    Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/13/2026"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
                else
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v24H2.", REG_UBR)); // Form 1 OS Caption
                    // Plural text for any count above one.
                    Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/13/2026"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
            }
        }

        // Windows 11 23H2
        if (Operators.CompareString(Label72.Text, "22631", false) == 0)
        {
            // Build 22631 has no Label519 gate, so it applies whatever edition text Label519
            // holds.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // End date 11 November 2025; with day and month equal, the text is 11.11.2025.
                string dateString = "11/11/2025";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                // The count is taken from the Label2 text produced just above.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // From midnight on 1 November 2025, this count would be 10.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2025, 11, 11), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            // Reformat before comparison; a value like 10 passes through unchanged.
            Label101.Text = Days.ToString("N0");

            // Once 11 November 2025 has passed, the count is negative or zero and this branch
            // runs.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v23H2 followed by the revision number.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v23H2.", REG_UBR)); // Form 1 OS Caption
                Label130.Text = "Support Ended | 11/11/2025"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v23H2.", REG_UBR)); // Form 1 OS Caption
                // Reached when exactly one day remains.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 11/11/2025"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v23H2.", REG_UBR)); // Form 1 OS Caption
                // Plural message for more than one day, for example Support Ends: 10 Days |
                // 11/11/2025.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 11/11/2025"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 11  22H2 
        if (Operators.CompareString(Label72.Text, "22621", false) == 0)
        {
            // Build 22621: same steps, end date 8 October 2024.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // The zero-padded day 08 is accepted, because a single d in the pattern reads one
                // or two digits.
                string dateString = "10/08/2024";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                // The leading zero is dropped on output, so the text becomes 8.10.2024.
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 8 October 2024.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2024, 10, 8), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            // Formats the count for display and for the string tests that follow.
            Label101.Text = Days.ToString("N0");

            // At midnight on 18 October 2024 the count would be -10, which sorts before "0" and
            // selects this branch.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v22H2 for this build.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR)); // Form 1 OS Caption
                Label130.Text = "Support Ended | 10/08/2024"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR)); // Form 1 OS Caption
                // Singular text when the formatted count is exactly "1".
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/08/2024"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR)); // Form 1 OS Caption
                // Plural text, shared by every other positive count.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/08/2024"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 11  21H2 
        if (Operators.CompareString(Label72.Text, "22000", false) == 0)
        {
            // Build 22000: end date 10 October 2023.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Month 10 and day 10, giving 10.10.2023 after the rewrite.
                string dateString = "10/10/2023";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 10 October 2023.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2023, 10, 10), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Once the end date is behind Now, the minus sign sends every count here.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v21H2, the same tag that the build 20348 block below also uses.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR)); // Form 1 OS Caption
                Label130.Text = "Support Ended | 10/10/2023"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR)); // Form 1 OS Caption
                // One-day wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/10/2023"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR)); // Form 1 OS Caption
                // Many-days wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/10/2023"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 11 Insider Program
        if (Operators.CompareString(Label72.Text, Label233.Text, false) == 0)
        {
            // Insider Program - Release Preview
            Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2022, 11, 12), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));

            // This block matches when Label72 equals the text of Label233 rather than a fixed
            // build. If Label233 holds the same build as one of the blocks above, this block runs
            // later and overwrites their output; if Label233 is empty, it matches only an empty
            // Label72.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // End date 12 November 2022, rewritten as 12.11.2022.
                string dateString = "11/12/2022";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                // The count still goes through Label101, but it only decides which image is shown
                // below.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 12 November 2022, the same day as the string.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2022, 11, 12), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            // Reformat kept the same as in the other blocks, so the shared comparison logic
            // applies unchanged.
            Label101.Text = Days.ToString("N0");

            // All three outcomes write the same caption and the same under-development text, so
            // the count only decides the image: PictureBox4's once 12 November 2022 has passed,
            // PictureBox3's before it.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption is the OS name, vNext, a dot, the revision, then the channel name.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Release Preview Channel)")); // Form 1 OS Caption
                // No day count or date appears in this text, whatever the count is.
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Release Preview Channel)")); // Form 1 OS Caption
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                // Only the image source differs from the ended branch.
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Release Preview Channel)")); // Form 1 OS Caption
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                // Same output as the one-day branch; positive counts all show PictureBox3's image.
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 11 Insider Program
        if (Operators.CompareString(Label72.Text, Label234.Text, false) == 0)
        {
            // Insider Program - Beta
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            // Matches Label72 against Label234's text, and like the Label233 block it can override
            // earlier output when the texts coincide. The same date steps then run with 12
            // November 2022.
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // The same end date as the Release Preview block, so both behave alike apart from
                // the channel name.
                string dateString = "11/12/2022";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 12 November 2022.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2022, 11, 12), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // As in the Release Preview block, the comparison decides only the image.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // The channel suffix here reads Beta Channel.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Beta Channel)")); // Form 1 OS Caption
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Beta Channel)")); // Form 1 OS Caption
                // The text does not depend on the day count.
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Beta Channel)")); // Form 1 OS Caption
                // Image from PictureBox3 for any count above one.
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 11 Insider Program
        if (Operators.CompareString(Label72.Text, Label235.Text, false) == 0)
        {
            // Insider Program - Dev
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            // Matches Label72 against Label235's text. Because it is the last of the three checks
            // against those labels, it wins whenever more than one of Label233, Label234 and
            // Label235 hold the same build.
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // The same end date again, 12 November 2022.
                string dateString = "11/12/2022";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path, identical to the two blocks above.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2022, 11, 12), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Image choice only; caption and text are fixed.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // The channel suffix here reads Dev Channel.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Dev Channel)")); // Form 1 OS Caption
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Dev Channel)")); // Form 1 OS Caption
                // The same under-development text as the other two channels.
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " vNext.", REG_UBR), " (Dev Channel)")); // Form 1 OS Caption
                // PictureBox3's image while the count is above one.
                Label130.Text = "This version of Windows® is under development"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows Server 2022  21H2 
        if (Operators.CompareString(Label72.Text, "20348", false) == 0)
        {
            // Build 20348 has no Label519 gate; end date 14 October 2031.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Text form after the rewrite: 14.10.2031.
                string dateString = "10/14/2031";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 14 October 2031.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2031, 10, 14), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended only once the count drops to 0 or below.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v21H2, the same as build 22000.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR)); // Form 1 OS Caption
                Label130.Text = "Support Ended | 10/14/2031"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR)); // Form 1 OS Caption
                // One-day wording with the 2031 date.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/14/2031"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR)); // Form 1 OS Caption
                // Many-days wording, which covers most of the span before 2031.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/14/2031"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Extended Security Updates enabled
        if (Operators.CompareString(Label527.Text, "3", false) == 0)
        {
            // Windows 10 - 22H2
            if (Operators.CompareString(Label72.Text, "19045", false) == 0)
            {
                // Label527 must be exactly the text 3 for this branch; then build 19045 counts to
                // 14 October 2026 and every message adds Extended Security Updates Enabled. Any
                // other Label527 text, empty included, runs the else branch, which uses 14 October
                // 2025 for the same build.
                string strDateTime = Conversions.ToString(System.DateTime.Now);
                DateTime enteredDate = Convert.ToDateTime(strDateTime);
                double Days;
                if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                {
                    // Rewritten as 14.10.2026 for Label2.
                    string dateString = "10/14/2026";
                    DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                    string strippedDate = dTime.ToString("d.M.yyyy");
                    Label2.Text = strippedDate;
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }
                else
                {
                    // One year later than the else branch's 14 October 2025.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2026, 10, 14), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }

                Days = Conversions.ToDouble(Label101.Text);
                Label101.Text = Days.ToString("N0");

                // Ended once 14 October 2026 is reached or passed.
                if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                {
                    // Caption adds the suffix (2022 Update) after the revision; both Label527
                    // branches use this same caption.
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR), " (2022 Update)")); // Form 1 OS Caption
                    // The ended text still reports that extended updates are enabled.
                    Label130.Text = "Support Ended | 10/14/2026 | Extended Security Updates Enabled"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                }
                else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR), " (2022 Update)")); // Form 1 OS Caption
                    // Singular form with the extended-updates note.
                    Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/14/2026 | Extended Security Updates Enabled"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
                else
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR), " (2022 Update)")); // Form 1 OS Caption
                    // Plural form with the extended-updates note.
                    Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/14/2026 | Extended Security Updates Enabled"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
            }
        }
        else
        {
            // Windows 10 - 22H2
            if (Operators.CompareString(Label72.Text, "19045", false) == 0)
            {
                // Standard path for build 19045: end date 14 October 2025 and no extended-updates
                // note.
                string strDateTime = Conversions.ToString(System.DateTime.Now);
                DateTime enteredDate = Convert.ToDateTime(strDateTime);
                double Days;
                if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                {
                    // Rewritten as 14.10.2025.
                    string dateString = "10/14/2025";
                    DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                    string strippedDate = dTime.ToString("d.M.yyyy");
                    Label2.Text = strippedDate;
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }
                else
                {
                    // Direct DateTime path for 14 October 2025.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2025, 10, 14), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }

                Days = Conversions.ToDouble(Label101.Text);
                Label101.Text = Days.ToString("N0");

                // For a date that has already passed, the count is negative and the ended text
                // shows.
                if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR), " (2022 Update)")); // Form 1 OS Caption
                    // Ended text without the extended-updates suffix, which tells the two branches
                    // apart on screen.
                    Label130.Text = "Support Ended | 10/14/2025"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                }
                else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR), " (2022 Update)")); // Form 1 OS Caption
                    // Singular form for the standard path.
                    Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/14/2025"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
                else
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v22H2.", REG_UBR), " (2022 Update)")); // Form 1 OS Caption
                    // Plural form for the standard path.
                    Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/14/2025"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
            }
        }

        // Windows 10  21H2 
        if (Operators.CompareString(Label72.Text, "19044", false) == 0)
        {
            // Build 19044 counts to 13 December 2022 in both date paths; the label texts below
            // carry their own date string.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 13.12.2022.
                string dateString = "12/13/2022";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 13 December 2022.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2022, 12, 13), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // The count alone decides the branch; the date inside the label text plays no part.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption suffix (November 2021 Update) after tag v21H2 and the revision.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR), " (November 2021 Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 06/13/2023"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR), " (November 2021 Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 06/13/2023"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H2.", REG_UBR), " (November 2021 Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 06/13/2023"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  21H1
        if (Operators.CompareString(Label72.Text, "19043", false) == 0)
        {
            // Build 19043: end date 13 December 2022, the same day as build 19044.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 13.12.2022.
                string dateString = "12/13/2022";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 13 December 2022.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2022, 12, 13), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Negative counts after that date give the ended text.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption suffix (May 2021 Update) after tag v21H1.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H1.", REG_UBR), " (May 2021 Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 12/13/2022"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H1.", REG_UBR), " (May 2021 Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 12/13/2022"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v21H1.", REG_UBR), " (May 2021 Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 12/13/2022"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  20H2 
        if (Operators.CompareString(Label72.Text, "19042", false) == 0)
        {
            // Build 19042: end date 10 May 2022.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Zero-padded month 05 is read as May, and the rewrite gives 10.5.2022.
                string dateString = "05/10/2022";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Arguments 2022, 5, 10 are year, month and day, matching the string.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2022, 5, 10), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended once 10 May 2022 is behind Now.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption suffix (October 2020 Update) after tag v20H2.
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v20H2.", REG_UBR), " (October 2020 Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 05/10/2022"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v20H2.", REG_UBR), " (October 2020 Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 05/10/2022"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v20H2.", REG_UBR), " (October 2020 Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 05/10/2022"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  2004
        if (Operators.CompareString(Label72.Text, "19041", false) == 0)
        {
            // Build 19041: end date 14 December 2021.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 14.12.2021.
                string dateString = "12/14/2021";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 14 December 2021.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2021, 12, 14), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch for zero or negative counts.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v2004 with suffix (May 2020 Update).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v2004.", REG_UBR), " (May 2020 Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 12/14/2021"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v2004.", REG_UBR), " (May 2020 Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 12/14/2021"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v2004.", REG_UBR), " (May 2020 Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 12/14/2021"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  1909 
        if (Operators.CompareString(Label72.Text, "18363", false) == 0)
        {
            // Build 18363: end date 11 May 2021.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Month 05 and day 11, rewritten as 11.5.2021.
                string dateString = "05/11/2021";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 11 May 2021.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2021, 5, 11), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v1909 with suffix (November 2019 Update).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1909.", REG_UBR), " (November 2019 Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 05/11/2021"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1909.", REG_UBR), " (November 2019 Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 05/11/2021"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1909.", REG_UBR), " (November 2019 Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 05/11/2021"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  1903
        if (Operators.CompareString(Label72.Text, "18362", false) == 0)
        {
            // Build 18362: end date 8 December 2020.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Day 08 parses under the single d, and the rewrite gives 8.12.2020.
                string dateString = "12/08/2020";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 8 December 2020.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2020, 12, 8), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v1903 with suffix (May 2019 Update).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1903.", REG_UBR), " (May 2019 Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 12/08/2020"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1903.", REG_UBR), " (May 2019 Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 12/08/2020"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1903.", REG_UBR), " (May 2019 Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 12/08/2020"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  1809
        if (Operators.CompareString(Label72.Text, "17763", false) == 0)
        {
            // Build 17763 is split by the full OS name, compared exactly and case-sensitively. The
            // Server 2019 Standard and Essentials names both count to 9 January 2024, and any
            // other name, including another Server 2019 edition, falls to the last branch with 10
            // November 2020.
            if (Operators.CompareString(Label258.Text, "Microsoft Windows Server 2019 Standard", false) == 0)
            {
                string strDateTime = Conversions.ToString(System.DateTime.Now);
                DateTime enteredDate = Convert.ToDateTime(strDateTime);
                double Days;
                if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                {
                    // Month 01 and day 09, rewritten as 9.1.2024.
                    string dateString = "01/09/2024";
                    DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                    string strippedDate = dTime.ToString("d.M.yyyy");
                    Label2.Text = strippedDate;
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }
                else
                {
                    // Arguments 2024, 1, 9 give 9 January 2024.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2024, 1, 9), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }

                Days = Conversions.ToDouble(Label101.Text);
                Label101.Text = Days.ToString("N0");

                // Ended branch for the Standard edition once the count is no longer positive.
                if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                {
                    // All three 17763 branches share this caption: tag v1809 with suffix (October
                    // 2018 Update).
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                    Label130.Text = "Support Ended | 01/09/2024"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                }
                else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                    // Singular wording with the 2024 date.
                    Label130.Text = "Support Ends: " + Label101.Text + " Day | 01/09/2024"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
                else
                {
                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                    // Plural wording with the 2024 date.
                    Label130.Text = "Support Ends: " + Label101.Text + " Days | 01/09/2024"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
            }
            else if (Operators.CompareString(Label258.Text, "Microsoft Windows Server 2019 Essentials", false) == 0)
                {
                    // The Essentials name follows the same steps and date as Standard.
                    string strDateTime = Conversions.ToString(System.DateTime.Now);
                    DateTime enteredDate = Convert.ToDateTime(strDateTime);
                    double Days;
                    if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                    {
                        // The same 9 January 2024 end date as the Standard branch.
                        string dateString = "01/09/2024";
                        DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                        string strippedDate = dTime.ToString("d.M.yyyy");
                        Label2.Text = strippedDate;
                        Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                    }
                    else
                    {
                        // Direct DateTime path for 9 January 2024.
                        Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2024, 1, 9), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                    }

                    Days = Conversions.ToDouble(Label101.Text);
                    Label101.Text = Days.ToString("N0");

                    // Ended branch for the Essentials edition.
                    if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                    {
                        Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                        Label130.Text = "Support Ended | 01/09/2024"; // Form 1 OS End Label
                        PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                    }
                    else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                        {
                            Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                            // Singular wording.
                            Label130.Text = "Support Ends: " + Label101.Text + " Day | 01/09/2024"; // Form 1 OS End Label
                            PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                        }
                        else
                            {
                                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                                // Plural wording.
                                Label130.Text = "Support Ends: " + Label101.Text + " Days | 01/09/2024"; // Form 1 OS End Label
                                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                            }
                }
                else
                    {
                        // Every other OS name on build 17763 lands here, with the earlier end
                        // date.
                        string strDateTime = Conversions.ToString(System.DateTime.Now);
                        DateTime enteredDate = Convert.ToDateTime(strDateTime);
                        double Days;
                        if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                        {
                            // Rewritten as 10.11.2020.
                            string dateString = "11/10/2020";
                            DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                            string strippedDate = dTime.ToString("d.M.yyyy");
                            Label2.Text = strippedDate;
                            Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                        }
                        else
                        {
                            // Arguments 2020, 11, 10 give 10 November 2020.
                            Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2020, 11, 10), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                        }

                        Days = Conversions.ToDouble(Label101.Text);
                        Label101.Text = Days.ToString("N0");

                        // Ended branch for the remaining 17763 names.
                        if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                        {
                            Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                            // Ended text with the 2020 date.
                            Label130.Text = "Support Ended | 11/10/2020"; // Form 1 OS End Label
                            PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                        }
                        else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                            {
                                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                                // Singular wording.
                                Label130.Text = "Support Ends: " + Label101.Text + " Day | 11/10/2020"; // Form 1 OS End Label
                                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                            }
                            else
                                {
                                    Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1809.", REG_UBR), " (October 2018 Update)")); // Form 1 OS Caption
                                    // Plural wording.
                                    Label130.Text = "Support Ends: " + Label101.Text + " Days | 11/10/2020"; // Form 1 OS End Label
                                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                                }
                    }
        }

        // Windows 10  1803 
        if (Operators.CompareString(Label72.Text, "17134", false) == 0)
        {

            // Build 17134: end date 12 November 2019.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 12.11.2019.
                string dateString = "11/12/2019";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 12 November 2019.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2019, 11, 12), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v1803 with suffix (April 2018 Update).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1803.", REG_UBR), " (April 2018 Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 11/12/2019"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1803.", REG_UBR), " (April 2018 Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 11/12/2019"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1803.", REG_UBR), " (April 2018 Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 11/12/2019"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  1709
        if (Operators.CompareString(Label72.Text, "16299", false) == 0)
        {
            // Build 16299: end date 9 April 2019.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Month 04 and day 09, rewritten as 9.4.2019.
                string dateString = "04/09/2019";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Arguments 2019, 4, 9 give 9 April 2019.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2019, 4, 9), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v1709 with suffix (Fall Creators Update).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1709.", REG_UBR), " (Fall Creators Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 04/09/2019"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1709.", REG_UBR), " (Fall Creators Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 04/09/2019"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1709.", REG_UBR), " (Fall Creators Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 04/09/2019"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  1703
        if (Operators.CompareString(Label72.Text, "15063", false) == 0)
        {
            // Build 15063: end date 9 October 2018.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 9.10.2018.
                string dateString = "10/09/2018";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 9 October 2018.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2018, 10, 9), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v1703 with suffix (Creators Update).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1703.", REG_UBR), " (Creators Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 10/09/2018"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1703.", REG_UBR), " (Creators Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/09/2018"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1703.", REG_UBR), " (Creators Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/09/2018"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  1607 
        if (Operators.CompareString(Label72.Text, "14393", false) == 0)
        {
            // Build 14393: end date 10 April 2018.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 10.4.2018.
                string dateString = "04/10/2018";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Arguments 2018, 4, 10 give 10 April 2018.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2018, 4, 10), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v1607 with suffix (Anniversary Update).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1607.", REG_UBR), " (Anniversary Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 04/10/2018"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1607.", REG_UBR), " (Anniversary Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 04/10/2018"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1607.", REG_UBR), " (Anniversary Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 04/10/2018"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  1511
        if (Operators.CompareString(Label72.Text, "10586", false) == 0)
        {
            // Build 10586: end date 10 October 2017.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 10.10.2017.
                string dateString = "10/10/2017";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Direct DateTime path for 10 October 2017.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2017, 10, 10), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v1511 with suffix (Fall Update).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1511.", REG_UBR), " (Fall Update)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 10/10/2017"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1511.", REG_UBR), " (Fall Update)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/10/2017"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1511.", REG_UBR), " (Fall Update)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/10/2017"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 10  1507 
        if (Operators.CompareString(Label72.Text, "10240", false) == 0)
        {
            // Build 10240: end date 9 May 2017.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 9.5.2017.
                string dateString = "05/09/2017";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Arguments 2017, 5, 9 give 9 May 2017.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2017, 5, 9), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption tag v1507 with suffix (Initial Release).
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1507.", REG_UBR), " (Initial Release)")); // Form 1 OS Caption
                Label130.Text = "Support Ended | 05/09/2017"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1507.", REG_UBR), " (Initial Release)")); // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 05/09/2017"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(My.MyProject.Computer.Info.OSFullName + " v1507.", REG_UBR), " (Initial Release)")); // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 05/09/2017"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows Server 2012 R2 - 9600
        if (Operators.CompareString(Label519.Text, "Server", false) == 0)
        {
            // Inside the Label519 Server gate, build 9600 counts to 10 October 2023. A Server
            // label with any other build leaves this whole if/else without output.
            if (Operators.CompareString(Label72.Text, "9600", false) == 0)
            {
                string strDateTime = Conversions.ToString(System.DateTime.Now);
                DateTime enteredDate = Convert.ToDateTime(strDateTime);
                double Days;
                if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                {
                    // Rewritten as 10.10.2023.
                    string dateString = "10/10/2023";
                    DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                    string strippedDate = dTime.ToString("d.M.yyyy");
                    Label2.Text = strippedDate;
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }
                else
                {
                    // Direct DateTime path for 10 October 2023.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2023, 10, 10), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }

                Days = Conversions.ToDouble(Label101.Text);
                Label101.Text = Days.ToString("N0");

                // Ended branch once the count is no longer positive.
                if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                {
                    // This caption is the bare OS name, with no version tag and no revision value.
                    Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                    Label130.Text = "Support Ended | 10/10/2023"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                }
                else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                {
                    Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                    // Singular wording.
                    Label130.Text = "Support Ends: " + Label101.Text + " Day | 10/10/2023"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
                else
                {
                    Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                    // Plural wording.
                    Label130.Text = "Support Ends: " + Label101.Text + " Days | 10/10/2023"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                }
            }
        }
        else if (Operators.CompareString(Label72.Text, "9600", false) == 0)
            {
                // This else-if belongs to the Label519 Server test, not to the inner build test,
                // so build 9600 reaches it only when Label519 is anything other than Server, and
                // it then counts to 10 January 2023.
                string strDateTime = Conversions.ToString(System.DateTime.Now);
                DateTime enteredDate = Convert.ToDateTime(strDateTime);
                double Days;
                if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
                {
                    // Month 01 and day 10, rewritten as 10.1.2023.
                    string dateString = "01/10/2023";
                    DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                    string strippedDate = dTime.ToString("d.M.yyyy");
                    Label2.Text = strippedDate;
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }
                else
                {
                    // Arguments 2023, 1, 10 give 10 January 2023.
                    Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2023, 1, 10), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
                }

                Days = Conversions.ToDouble(Label101.Text);
                Label101.Text = Days.ToString("N0");

                // Ended branch once the count is no longer positive.
                if (Operators.CompareString(Label101.Text, "0", false) <= 0)
                {
                    // Caption is the OS name followed by the fixed text " with Update 1".
                    Label100.Text = My.MyProject.Computer.Info.OSFullName + " with Update 1"; // Form 1 OS Caption
                    Label130.Text = "Support Ended | 01/10/2023"; // Form 1 OS End Label
                    PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
                }
                else if (Operators.CompareString(Label101.Text, "1", false) == 0)
                    {
                        Label100.Text = My.MyProject.Computer.Info.OSFullName + " with Update 1"; // Form 1 OS Caption
                        // Singular wording.
                        Label130.Text = "Support Ends: " + Label101.Text + " Day | 01/10/2023"; // Form 1 OS End Label
                        PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                    }
                    else
                        {
                            Label100.Text = My.MyProject.Computer.Info.OSFullName + " with Update 1"; // Form 1 OS Caption
                            // Plural wording.
                            Label130.Text = "Support Ends: " + Label101.Text + " Days | 01/10/2023"; // Form 1 OS End Label
                            PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
                        }
            }

        // Windows Server 2012 - 9200
        if (Operators.CompareString(Label72.Text, "9200", false) == 0)
        {
            // Build 9200 has no Label519 gate; end date 12 January 2016.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 12.1.2016.
                string dateString = "01/12/2016";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Arguments 2016, 1, 12 give 12 January 2016.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2016, 1, 12), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Bare OS name as the caption, as in the server 9600 branch.
                Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                Label130.Text = "Support Ended | 01/12/2016"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 01/12/2016"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 01/12/2016"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 7 Service Pack 1 - 7601
        if (Operators.CompareString(Label72.Text, "7601", false) == 0)
        {
            // Build 7601: end date 14 January 2020.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {

                // Rewritten as 14.1.2020.
                string dateString = "01/14/2020";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Arguments 2020, 1, 14 give 14 January 2020.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2020, 1, 14), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Caption is the OS name with the fixed text appended directly.
                Label100.Text = My.MyProject.Computer.Info.OSFullName + "with Service Pack 1"; // Form 1 OS Caption
                Label130.Text = "Support Ended | 01/14/2020"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = My.MyProject.Computer.Info.OSFullName + "with Service Pack 1"; // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 01/14/2020"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = My.MyProject.Computer.Info.OSFullName + "with Service Pack 1"; // Form 1 OS Caption
                // Plural wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 01/14/2020"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }

        // Windows 7 7600
        if (Operators.CompareString(Label72.Text, "7600", false) == 0)
        {
            // Build 7600: end date 9 April 2013, the last check, so its output would stand over
            // any earlier match.
            string strDateTime = Conversions.ToString(System.DateTime.Now);
            DateTime enteredDate = Convert.ToDateTime(strDateTime);
            double Days;
            if (Operators.CompareString(Label244.Text, "dd-MMM-yy", false) == 0)
            {
                // Rewritten as 9.4.2013.
                string dateString = "04/09/2013";
                DateTime dTime = DateTime.ParseExact(dateString, "M/d/yyyy", null);
                string strippedDate = dTime.ToString("d.M.yyyy");
                Label2.Text = strippedDate;
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, Label2.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }
            else
            {
                // Arguments 2013, 4, 9 give 9 April 2013.
                Label101.Text = Conversions.ToString(DateAndTime.DateDiff("d", System.DateTime.Now, new DateTime(2013, 4, 9), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1));
            }

            Days = Conversions.ToDouble(Label101.Text);
            Label101.Text = Days.ToString("N0");

            // Ended branch once the count is no longer positive.
            if (Operators.CompareString(Label101.Text, "0", false) <= 0)
            {
                // Bare OS name as the caption.
                Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                Label130.Text = "Support Ended | 04/09/2013"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox4.Image; // Form 1 OS Icon
            }
            else if (Operators.CompareString(Label101.Text, "1", false) == 0)
            {
                Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                // Singular wording.
                Label130.Text = "Support Ends: " + Label101.Text + " Day | 04/09/2013"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
            else
            {
                Label100.Text = My.MyProject.Computer.Info.OSFullName; // Form 1 OS Caption
                // Plural wording; this is the last place the handler writes to the three output
                // controls.
                Label130.Text = "Support Ends: " + Label101.Text + " Days | 04/09/2013"; // Form 1 OS End Label
                PictureBox2.Image = PictureBox3.Image; // Form 1 OS Icon
            }
        }
    }
}
}
