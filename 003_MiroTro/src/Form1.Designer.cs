#pragma warning disable 1591

namespace MiroTro
{
    using System;
    using System.Diagnostics;
    using Microsoft.VisualBasic.CompilerServices;

    public partial class Form1 : System.Windows.Forms.Form
    {
        internal virtual System.Windows.Forms.Button Button29 { get; set; }
        internal virtual System.Windows.Forms.Button Button30 { get; set; }
        internal virtual System.Windows.Forms.ProgressBar ProgressBar27 { get; set; }
        internal virtual System.Windows.Forms.Label Label356 { get; set; }
        internal virtual System.Windows.Forms.Label Label353 { get; set; }
        internal virtual System.Windows.Forms.Label Label354 { get; set; }
        internal virtual System.Windows.Forms.Label Label355 { get; set; }
        internal virtual System.Windows.Forms.Button Button161 { get; set; }
        internal virtual System.Windows.Forms.Button Button162 { get; set; }

        public void Download_ProgressChanged30(object sender, System.Net.DownloadProgressChangedEventArgs e)
        {
            try
            {
                ProgressBar27.Value = Conversions.ToInteger(Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0d, 0, MidpointRounding.AwayFromZero)));
                ProgressBar52.Value = Conversions.ToInteger(Math.Round(Math.Round((double)e.BytesReceived / (double)e.TotalBytesToReceive * 100.0d, 0, MidpointRounding.AwayFromZero)));
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var exc = ex;
                Debug.Print(exc.ToString());
                ProjectData.ClearProjectError();
            }
        }

        private void Button6_Click(object sender, EventArgs e)
        {
            Label356.Text = "";
            Label355.Text = "";
            Label354.Text = "";
            Label353.Text = "";
        }

        private void Timer1_Tick(object sender, EventArgs e)
        {
            Button29_Click(Button29, new EventArgs());
            Button30_Click(Button30, new EventArgs());
        }

        private void Button7_Click(object sender, EventArgs e)
        {
            Label356.Text = "";
            Label355.Text = "";
            Label354.Text = "";
            Label353.Text = "";
        }

        private void Button8_Click(object sender, EventArgs e)
        {
            if (My.MyProject.Computer.FileSystem.FileExists("C:\\Program Files\\Piriform\\CCleaner 7\\CCleaner.exe"))
                Button162_Click(Button162, new EventArgs());
            else if (My.MyProject.Computer.FileSystem.FileExists("C:\\Program Files\\CCleaner\\CCleaner64.exe"))
                Button162_Click(Button162, new EventArgs());
            else if (My.MyProject.Computer.FileSystem.FileExists("C:\\Program Files (x86)\\CCleaner\\CCleaner.exe"))
                Button162.Enabled = true;
            else if (My.MyProject.Computer.FileSystem.FileExists("C:\\Program Files\\CCleaner\\CCleaner.exe"))
                Button162.Enabled = true;
            else
                Button161_Click(Button161, new EventArgs());
        }
    }
}
#pragma warning restore 1591
