/*
 * Watches several labels' text and many buttons' visibility, and starts one shared timer, Timer45,
 * when any of them changes. Two other timers poll separate progress bars and, once a bar reaches
 * 100, launch an uninstaller executable from a subfolder of the user's Desktop. After a successful
 * launch they hand control to Timer15. Every change handler uses the same test, comparing
 * Timer45's state with the form's own Enabled property. Timer46 and Timer47 switch themselves off
 * before launching, so each one launches at most once each time it is enabled.
 */
namespace MiroTro;

using global::System;
using global::System.Collections.Generic;
using global::System.ComponentModel;
using global::System.Diagnostics;
using global::System.Drawing;
using global::System.IO;
using global::System.Windows.Forms;
using global::Microsoft.VisualBasic;
using global::Microsoft.VisualBasic.CompilerServices;
using global::MiroTro.My;

public partial class Form1 : Form
{
    private void Label36_TextChanged(object sender, EventArgs e)
    {
        // The right-hand Enabled is the form's property, not the timer's. While the form is
        // enabled, a stopped Timer45 is started and a running one is left alone. While the form is
        // disabled, a stopped timer matches and stays stopped, and a running one is set to true
        // again, so nothing changes.
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    /// <summary>
    /// Same test as Label36; a text change here starts Timer45 only while the form is enabled and
    /// the timer is off.
    /// </summary>
    private void Label38_TextChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Label40_TextChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Label44_TextChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    /// <summary>
    /// Each of these label handlers repeats that rule, so all of them share the one pending Timer45
    /// rather than starting anything of their own.
    /// </summary>
    private void Label46_TextChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Label48_TextChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Label50_TextChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Label52_TextChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Label54_TextChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    /// <summary>
    /// Polled on each tick until ProgressBar57 shows completion, then tries once to run the
    /// 32-bit-named uninstaller.
    /// </summary>
    private void Timer46_Tick(object sender, EventArgs e)
    {
        // Exact match on 100: until the bar reaches that value, each tick does nothing.
        if (ProgressBar57.Value == 100)
        {
            // Stopping the timer before the launch means the program is started at most once, even
            // if Process.Start throws while the bar stays at 100.
            Timer46.Enabled = false;
            try
            {
                // The path is the current user's Desktop folder plus a fixed subfolder and file
                // name. A missing file makes Process.Start throw, which lands in the catch.
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\JavaUninstallTool.exe");
                // Reached only when Process.Start returns without throwing, so Timer15 never
                // starts after a failed launch.
                Timer15.Enabled = true;
            }
            catch (Exception ex)
            {
                // Records and then clears the Visual Basic runtime's Err state around the dialog,
                // so the exception is reported only through the message box.
                ProjectData.SetProjectError(ex);
                MessageBox.Show("An error occured trying to run Java Uninstaller Software, Please download the update again.", "Fabrikam Tech Helpdesk");
                ProjectData.ClearProjectError();
            }
        }
    }

    /// <summary>
    /// Mirrors Timer46 but watches ProgressBar58 and launches a different executable from the same
    /// Desktop subfolder.
    /// </summary>
    private void Timer47_Tick(object sender, EventArgs e)
    {
        if (ProgressBar58.Value == 100)
        {
            // Disabled first for the same reason as Timer46: a failing launch is not retried on
            // every later tick.
            Timer47.Enabled = false;
            try
            {
                Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\Javax64Uninstaller.exe");
                // As with Timer46, Timer15 is started only on a successful launch.
                Timer15.Enabled = true;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                MessageBox.Show("An error occured trying to run Java Uninstaller Software, Please download the update again.", "Fabrikam Tech Helpdesk");
                ProjectData.ClearProjectError();
            }
        }
    }

    /// <summary>
    /// Button visibility changes feed the same Timer45 as the label text changes, through the
    /// identical form-Enabled test.
    /// </summary>
    private void Button50_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button47_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button46_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button35_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button38_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button39_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button40_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    /// <summary>
    /// Showing and hiding this button both raise VisibleChanged, so either direction can start
    /// Timer45.
    /// </summary>
    private void Button42_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button44_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button45_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button51_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button53_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button54_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button55_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button48_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button49_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    /// <summary>
    /// A visibility change while the form is disabled leaves Timer45 exactly as it was.
    /// </summary>
    private void Button56_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button41_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button31_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button34_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button79_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button36_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button80_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button52_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button57_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    private void Button58_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }

    /// <summary>
    /// Last of the visibility handlers; adding another trigger means wiring its event to a handler
    /// with this same test so that it shares Timer45.
    /// </summary>
    private void Button59_VisibleChanged(object sender, EventArgs e)
    {
        if (Timer45.Enabled == Enabled)
        {
        }
        else
        {
            Timer45.Enabled = true;
        }
    }
}
