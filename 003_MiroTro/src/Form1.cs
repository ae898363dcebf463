/*
 * Handles the form's button, link and click events. Button28_Click compares two label texts and
 * picks a result picture. Button31_Click matches the text in Label72 to choose a pair of INI keys,
 * reads a download URL and file name through ReadINI, and starts an asynchronous download into a
 * fixed folder on the desktop. DownloadTargetPath resolves that file name and refuses any path
 * outside the folder. Anything thrown before the download starts lands in a catch that opens
 * FlowLayoutPanel3 with Label241 in its second slot, and LinkLabel2 opens the same panel with
 * Panel45 and Label239. Panel6 is shared state: every handler except Button28_Click and
 * Label162_TextChanged hides it, so a click on nearly any control or the form itself dismisses it.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.IO.Compression;
using System.Net;
using System.Runtime.CompilerServices;
using System.Security.Cryptography;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using MiroTro.My;
using MiroTro.My.Resources;

namespace MiroTro;

[DesignerGenerated]
public partial class Form1 : Form
{
    /// <summary>
    /// Button28_Click reads Label55: empty selects the blank result, otherwise its text is compared
    /// with Label56 and copied into Label120.
    /// </summary>
    [field: AccessedThroughProperty("Label55")]
    internal virtual Label Label55 { get; set; }

    /// <summary>
    /// Label56 is used only as the value Button28_Click compares Label55 against; this code never
    /// displays its own text.
    /// </summary>
    [field: AccessedThroughProperty("Label56")]
    internal virtual Label Label56 { get; set; }

    /// <summary>
    /// TextBox1's text is the third argument of every ReadINI call in Button31_Click, so its
    /// content decides where the URL and file name are read from.
    /// </summary>
    [field: AccessedThroughProperty("TextBox1")]
    internal virtual TextBox TextBox1 { get; set; }

    /// <summary>
    /// Label72 selects the Button31_Click branch by exact, case-sensitive match, so a value with a
    /// stray space falls through to the final branch.
    /// </summary>
    [field: AccessedThroughProperty("Label72")]
    internal virtual Label Label72 { get; set; }

    /// <summary>
    /// PictureBox3 and PictureBox4 serve only as image sources. Button28_Click copies PictureBox4's
    /// Image into PictureBox12 when Label55 sorts after Label56, and PictureBox3's Image otherwise.
    /// </summary>
    [field: AccessedThroughProperty("PictureBox3")]
    internal virtual PictureBox PictureBox3 { get; set; }

    [field: AccessedThroughProperty("PictureBox4")]
    internal virtual PictureBox PictureBox4 { get; set; }

    /// <summary>
    /// Label162_TextChanged mirrors Label162's text into Label298 and Label303, so set Label162
    /// rather than those two labels.
    /// </summary>
    [field: AccessedThroughProperty("Label162")]
    internal virtual Label Label162 { get; set; }

    /// <summary>
    /// PictureBox31 supplies the image that Button28_Click shows when Label55 is empty.
    /// </summary>
    [field: AccessedThroughProperty("PictureBox31")]
    internal virtual PictureBox PictureBox31 { get; set; }

    /// <summary>
    /// Button43_Click shows Label193's text in a message box.
    /// </summary>
    [field: AccessedThroughProperty("Label193")]
    internal virtual Label Label193 { get; set; }

    /// <summary>
    /// Label240 receives the download URL in Button31_Click. It must parse as an absolute URI;
    /// otherwise new Uri throws and the catch block runs.
    /// </summary>
    [field: AccessedThroughProperty("Label240")]
    internal virtual Label Label240 { get; set; }

    /// <summary>
    /// Label194 receives the file name in Button31_Click, and DownloadTargetPath then resolves that
    /// name inside the download folder.
    /// </summary>
    [field: AccessedThroughProperty("Label194")]
    internal virtual Label Label194 { get; set; }

    /// <summary>
    /// Panel2 only gates the progress bar: while it is visible, Button31_Click sets ProgressBar1 to
    /// 76 before the download starts.
    /// </summary>
    [field: AccessedThroughProperty("Panel2")]
    internal virtual Panel Panel2 { get; set; }

    /// <summary>
    /// Nearly every handler below hides Panel6, so it closes on a click on the form or on most of
    /// its group boxes, labels and pictures.
    /// </summary>
    [field: AccessedThroughProperty("Panel6")]
    internal virtual Panel Panel6 { get; set; }

    /// <summary>
    /// LinkLabel2_LinkClicked places Panel45 at child index 1 of FlowLayoutPanel3.
    /// </summary>
    [field: AccessedThroughProperty("Panel45")]
    internal virtual Panel Panel45 { get; set; }

    /// <summary>
    /// Only LinkLabel2_LinkClicked makes Label239 visible, together with Panel45.
    /// </summary>
    [field: AccessedThroughProperty("Label239")]
    internal virtual Label Label239 { get; set; }

    /// <summary>
    /// Label241 becomes visible when Button31_Click or LinkLabel1_LinkClicked catches an exception.
    /// </summary>
    [field: AccessedThroughProperty("Label241")]
    internal virtual Label Label241 { get; set; }

    /// <summary>
    /// CompareString with textCompare false compares characters in binary order, not as numbers.
    /// For example, "9" against "10" compares '9' with '1', so "9" sorts after "10" and PictureBox4
    /// is chosen even though 9 is numerically smaller.
    /// </summary>
    private void Button28_Click(object sender, EventArgs e)
    {
        // CompareString treats Nothing and "" as equal, so an unset Label55 also takes this
        // branch.
        if (Operators.CompareString(this.Label55.Text, "", false) == 0)
        {
            this.Label121.Text = "";
            this.Label120.Text = "";
            this.PictureBox12.Image = this.PictureBox31.Image;
            // GroupBox10 is hidden here, but neither branch below makes it visible again, so once
            // hidden it stays hidden.
            this.GroupBox10.Visible = false;
        }
        else if (Operators.CompareString(this.Label55.Text, this.Label56.Text, false) > 0)
        {
            this.Label121.Text = "";
            this.Label120.Text = "";
            this.Label121.Text = "?";
            // Label120 shows Label55's raw text, and Label121 carries the fixed marker set just
            // above.
            this.Label120.Text = this.Label55.Text;
            this.PictureBox12.Image = this.PictureBox4.Image;
        }
        else
        {
            // The else branch covers both "sorts before" and "equal", so identical texts show
            // PictureBox3.
            this.Label121.Text = "";
            this.Label120.Text = "";
            this.Label121.Text = "?";
            this.Label120.Text = this.Label55.Text;
            this.PictureBox12.Image = this.PictureBox3.Image;
        }
    }

    /// <summary>
    /// The branches differ only in the INI key pair they read. Each one creates the folder,
    /// resolves the target path and starts the transfer, and the method returns while the download
    /// is still running.
    /// </summary>
    private void Button31_Click(object sender, EventArgs e)
    {
        try
        {
            // Panel6 is hidden before anything can throw, so it closes even when the click fails.
            this.Panel6.Visible = false;
            // Setting Value outside ProgressBar1's Minimum to Maximum range throws
            // ArgumentOutOfRangeException, which the catch below turns into the Label241 panel
            // before any download starts.
            if (this.Panel2.Visible)
                this.ProgressBar1.Value = 76;
            // The first four values (19045, 19044, 19043, 19042) all read the same key pair. From
            // 19041 on, each value reads its own pair.
            if (Operators.CompareString(this.Label72.Text, "19045", false) == 0)
            {
                // The URL and file name are stored in Label240 and Label194 before use, so they
                // remain on the form after the click.
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN1020H2.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN1020H2.FILENAME", this.TextBox1.Text);
                // My.Computer.FileSystem.CreateDirectory does nothing when the folder already
                // exists. It must run before the download because DownloadFileAsync does not
                // create missing directories.
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                // DownloadTargetPath throws IOException for a name that escapes the folder.
                // Because this happens before the WebClient is created, no request is made in that
                // case.
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                // Only the progress event is subscribed. Errors that happen after the transfer
                // begins are reported through WebClient's completion event, not through this
                // method's catch.
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                // DownloadFileAsync returns at once. An existing file at the target path is
                // overwritten when the transfer writes it.
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else if (Operators.CompareString(this.Label72.Text, "19044", false) == 0)
            {
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN1020H2.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN1020H2.FILENAME", this.TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else if (Operators.CompareString(this.Label72.Text, "19043", false) == 0)
            {
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN1020H2.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN1020H2.FILENAME", this.TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else if (Operators.CompareString(this.Label72.Text, "19042", false) == 0)
            {
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN1020H2.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN1020H2.FILENAME", this.TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else if (Operators.CompareString(this.Label72.Text, "19041", false) == 0)
            {
                // From this branch on, each matched value reads its own pair of keys. The URL and
                // file name keys always share the same prefix and differ only in the suffix.
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN102004.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN102004.FILENAME", this.TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else if (Operators.CompareString(this.Label72.Text, "18363", false) == 0)
            {
                // Same steps as above with this value's own key pair; a missing key reaches new
                // Uri or DownloadTargetPath, and either throws into the catch.
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN101909.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN101909.FILENAME", this.TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else if (Operators.CompareString(this.Label72.Text, "9600", false) == 0)
            {
                // Same download steps, keyed for this value.
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN89600.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN89600.FILENAME", this.TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else if (Operators.CompareString(this.Label72.Text, "7601", false) == 0)
            {
                // Same download steps, keyed for this value.
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN7601.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN7601.FILENAME", this.TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else if (Operators.CompareString(this.Label72.Text, "7600", false) == 0)
            {
                // Same download steps, keyed for this value.
                this.Label240.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN7600.URL", this.TextBox1.Text);
                this.Label194.Text = this.ReadINI("MAIN", "ADOBEFLUNWIN7600.FILENAME", this.TextBox1.Text);
                MyProject.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
                string address = this.Label240.Text;
                string str1 = DownloadTargetPath(this.Label194.Text);
                WebClient webClient = new WebClient();
                webClient.DownloadProgressChanged += new DownloadProgressChangedEventHandler(this.Download_ProgressChanged18);
                string str2 = str1;
                webClient.DownloadFileAsync(new Uri(address), str2);
            }
            else
            {
                // Any unmatched text, including an empty Label72, opens a fixed web page through
                // the shell instead of downloading. In that case no folder is created and the
                // progress bar is not reset.
                string str1 = "https://www.adobe.com/products/flashplayer/end-of-life.html";
                Process.Start(str1);
            }
        }
        catch (Exception ex)
        {
            // SetProjectError stores the exception in the Visual Basic Err object for the duration
            // of the handler, and ClearProjectError resets it before leaving.
            ProjectData.SetProjectError(ex);
            this.Button146.TabStop = true;
            // The location and size are fixed, so every failure reopens the panel at the same
            // place and size, whatever it looked like before.
            this.FlowLayoutPanel3.Location = new Point(400, 108);
            this.FlowLayoutPanel3.Size = new Size(310, 475);
            this.FlowLayoutPanel3.Visible = true;
            this.FlowLayoutPanel3.BringToFront();
            this.Label241.Visible = true;
            // In a FlowLayoutPanel, child order is also layout order, so index 1 puts Label241 in
            // the second position, after whatever control is at index 0.
            this.FlowLayoutPanel3.Controls.SetChildIndex(this.Label241, 1);
            ProjectData.ClearProjectError();
        }
    }

    /// <summary>
    /// Example: "a.zip" resolves to the folder path followed by \a.zip and is returned. "..\a.zip"
    /// normalizes to the Desktop itself, fails the prefix check and throws IOException. A rooted
    /// name such as "C:\a.zip" makes Path.Combine return it unchanged, so it is rejected as well.
    /// </summary>
    private static string DownloadTargetPath(string fileName)
    {
        // GetFullPath normalizes the folder so that it and the target compare in the same absolute
        // form; the result has no trailing separator.
        string folder = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads");
        string target = Path.GetFullPath(Path.Combine(folder, fileName));
        // Appending the separator stops a sibling folder whose name merely begins with the
        // download folder's name from passing. An empty fileName resolves to the folder itself,
        // which lacks that trailing separator and is therefore rejected. The comparison ignores
        // case because Windows paths do.
        if (!target.StartsWith(folder.TrimEnd(Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase))
            throw new IOException("The download file name does not lie inside the download folder.");
        return target;
    }

    /// <summary>
    /// Opens a fixed changelog page through the shell. If Process.Start throws, for example when no
    /// handler is registered for the URL, the same Label241 panel as in Button31_Click is shown.
    /// </summary>
    private void LinkLabel1_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
    {
        try
        {
            this.Panel6.Visible = false;
            string url = "https://downloads.vendor.example/download/ixrorio/changelog.htm";
            Process.Start(url);
        }
        catch (Exception ex)
        {
            ProjectData.SetProjectError(ex);
            this.Button146.TabStop = true;
            this.FlowLayoutPanel3.Location = new Point(400, 108);
            this.FlowLayoutPanel3.Size = new Size(310, 475);
            this.FlowLayoutPanel3.Visible = true;
            this.FlowLayoutPanel3.BringToFront();
            this.Label241.Visible = true;
            this.FlowLayoutPanel3.Controls.SetChildIndex(this.Label241, 1);
            ProjectData.ClearProjectError();
        }
    }

    /// <summary>
    /// Shows FlowLayoutPanel3 with Panel45 and Label239 at index 1, with no try block. Label241 is
    /// left as it is, so after an earlier failure both may show in the panel.
    /// </summary>
    private void LinkLabel2_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
    {
        this.Panel6.Visible = false;
        this.Button146.TabStop = true;
        this.FlowLayoutPanel3.Location = new Point(400, 108);
        this.FlowLayoutPanel3.Size = new Size(310, 475);
        this.FlowLayoutPanel3.Visible = true;
        this.FlowLayoutPanel3.BringToFront();
        this.Panel45.Visible = true;
        this.Label239.Visible = true;
        this.FlowLayoutPanel3.Controls.SetChildIndex(this.Panel45, 1);
    }

    /// <summary>
    /// Closes Panel6 first, then blocks in a modal message box showing Label193's text until the
    /// user dismisses it.
    /// </summary>
    private void Button43_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
        MessageBox.Show(this.Label193.Text);
    }

    /// <summary>
    /// A container's Click or MouseClick is not raised for clicks that land on its child controls.
    /// That is why each label, picture and group box has its own handler that hides Panel6.
    /// </summary>
    private void Label100_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label130_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox1_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox2_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox2_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label104_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label102_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox28_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label158_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label157_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox30_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox27_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox29_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label156_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label155_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox26_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label154_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label153_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox28_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label164_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label162_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// TextChanged fires only when the text actually changes, so assigning the same value again
    /// does not rewrite the two copies.
    /// </summary>
    private void Label162_TextChanged(object sender, EventArgs e)
    {
        this.Label298.Text = this.Label162.Text;
        this.Label303.Text = this.Label162.Text;
    }

    private void Label165_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label98_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label99_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label150_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label149_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox26_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox24_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// If both this handler and Label99_Click are attached, a mouse click runs both; hiding Panel6
    /// twice has no further effect.
    /// </summary>
    private void Label99_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// PictureBox12 is the picture Button28_Click fills; clicking it only hides Panel6.
    /// </summary>
    private void PictureBox12_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// Label121 and Label120 are the result labels written by Button28_Click; clicking either only
    /// hides Panel6.
    /// </summary>
    private void Label121_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label120_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// GroupBox10 is the group Button28_Click hides when Label55 is empty; while it is shown,
    /// clicks on its bare area hide Panel6.
    /// </summary>
    private void GroupBox10_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox11_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label119_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label118_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox9_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox10_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label117_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label116_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox8_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox9_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label115_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label114_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox7_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox8_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label112_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label113_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox6_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox7_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label111_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label110_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox5_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox6_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label109_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label108_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// This handler reacts to a key press while GroupBox4 has focus, not to a click, unlike the
    /// surrounding handlers.
    /// </summary>
    private void GroupBox4_KeyDown(object sender, KeyEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// PictureBox1 has both a MouseClick and a Click handler here; a mouse click raises both, with
    /// the same result.
    /// </summary>
    private void PictureBox1_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label107_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label106_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox3_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label123_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label122_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox11_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label125_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label124_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox12_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label127_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label126_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox13_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label129_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label128_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox14_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label132_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label131_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox15_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// Each picture, label and group box in this run follows the same rule: any click on it closes
    /// Panel6 and changes nothing else.
    /// </summary>
    private void PictureBox18_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label134_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label133_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox16_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox19_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label136_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label135_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox17_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox22_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label142_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label141_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// Clicks on the empty area of each group box reach these MouseClick handlers; clicks on their
    /// child controls go to the child's own handler.
    /// </summary>
    private void GroupBox17_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox13_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox14_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox15_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox16_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox20_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox19_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox18_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox21_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox22_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox23_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void GroupBox25_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// Second handler for PictureBox1; together with PictureBox1_MouseClick it hides Panel6 the
    /// same way.
    /// </summary>
    private void PictureBox1_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox21_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label140_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label139_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox20_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label138_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label137_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox23_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label144_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label143_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox24_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label146_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label145_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox25_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label147_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label148_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox27_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label152_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void Label151_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    private void PictureBox5_Click(object sender, EventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// Catches clicks on FlowLayoutPanel2's empty area between its child controls.
    /// </summary>
    private void FlowLayoutPanel2_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }

    /// <summary>
    /// Fires only for clicks on the form's own surface, not on any child control, so the handlers
    /// above are needed to cover the rest.
    /// </summary>
    private void Form1_MouseClick(object sender, MouseEventArgs e)
    {
        this.Panel6.Visible = false;
    }
}
