using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

#nullable disable
namespace MiroTro
{
  public partial class Form1 : Form
  {
    private void Timer24_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar36.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label452.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer24.Enabled = false;
      this.ProgressBar36.Value = 0;
      this.ProgressBar36.Visible = false;
      this.Button102.Enabled = true;
      this.Button102_Click(this.Button102, EventArgs.Empty);
    }

    private void Timer25_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar37.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label453.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer25.Enabled = false;
      this.ProgressBar37.Value = 0;
      this.ProgressBar37.Visible = false;
      this.Button107.Enabled = true;
      this.Button107_Click(this.Button107, EventArgs.Empty);
    }

    private void Timer26_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar38.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label454.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer26.Enabled = false;
      this.ProgressBar38.Value = 0;
      this.ProgressBar38.Visible = false;
      this.Button106.Enabled = true;
      this.Button106_Click(this.Button106, EventArgs.Empty);
    }

    private void Timer27_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar39.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label455.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer27.Enabled = false;
      this.ProgressBar39.Value = 0;
      this.ProgressBar39.Visible = false;
      this.Button105.Enabled = true;
      this.Button105_Click(this.Button105, EventArgs.Empty);
    }

    private void Timer28_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar40.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label456.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer28.Enabled = false;
      this.ProgressBar40.Value = 0;
      this.ProgressBar40.Visible = false;
      this.Button103.Enabled = true;
      this.Button103_Click(this.Button103, EventArgs.Empty);
    }

    private void Timer29_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar41.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label457.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer29.Enabled = false;
      this.ProgressBar41.Value = 0;
      this.ProgressBar41.Visible = false;
      this.Button117.Enabled = true;
      this.Button117_Click(this.Button117, EventArgs.Empty);
    }

    private void Button133_Click(object sender, EventArgs e)
    {
      if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\afpr_2004_20h2_x64_.exe"))
      {
        this.Button116.Enabled = false;
        this.Label499.Text = "1";
        this.Panel25.Size = new Size(555, 80);
        this.PictureBox53.Image = this.PictureBox39.Image;
        this.PictureBox53.Visible = true;
        this.Label459.Visible = true;
        this.Label459.Text = "Removing...";
        if (Operators.CompareString(this.Label196.Text, "Your device is updating...", false) == 0)
        {
          int num = (int) MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Support");
        }
        else
        {
          try
          {
            this.Label435.Text = Conversions.ToString(Conversions.ToDouble(this.Label435.Text) + 1.0);
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\afpr_2004_20h2_x64_.exe");
          }
          catch (Exception ex)
          {
            ProjectData.SetProjectError(ex);
            this.Label408.Text = "1";
            this.Button116.Enabled = true;
            this.Timer20.Enabled = false;
            this.Timer53.Enabled = false;
            this.Button158.Enabled = true;
            this.Button159.Enabled = false;
            this.Button146.TabStop = true;
            this.FlowLayoutPanel3.Location = new Point(400, 108);
            this.FlowLayoutPanel3.Size = new Size(310, 475);
            this.FlowLayoutPanel3.Visible = true;
            this.FlowLayoutPanel3.BringToFront();
            this.Panel42.Visible = true;
            this.Label410.Visible = true;
            this.Label410.Text = "An error occured trying to remove Adobe® Flash™ Player for IE (Not Supported), please try again.";
            this.FlowLayoutPanel3.Controls.SetChildIndex((Control) this.Label350, 1);
            this.Timer52.Enabled = true;
            ProjectData.ClearProjectError();
          }
        }
      }
      else
      {
        this.Button116.Enabled = false;
        this.Label499.Text = "2";
        this.Panel25.Size = new Size(555, 80);
        this.PictureBox53.Image = this.PictureBox39.Image;
        this.PictureBox53.Visible = true;
        this.Label459.Visible = true;
        this.Label459.Text = "Downloading...";
        this.ProgressBar42.Visible = true;
        this.Button31_Click(this.Button31, EventArgs.Empty);
        this.Timer43.Enabled = true;
      }
    }

    private void Timer30_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar42.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label458.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer30.Enabled = false;
      this.ProgressBar42.Value = 0;
      this.ProgressBar42.Visible = false;
      this.Button116.Enabled = true;
      this.Button116_Click(this.Button116, EventArgs.Empty);
    }

    private void Button134_Click(object sender, EventArgs e)
    {
      if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\afpr_2004_20h2_x86_.exe"))
      {
        this.Button116.Enabled = false;
        this.Label482.Text = "1";
        this.Panel22.Size = new Size(555, 80);
        this.PictureBox52.Image = this.PictureBox39.Image;
        this.PictureBox52.Visible = true;
        this.Label458.Visible = true;
        this.Label458.Text = "Removing...";
        try
        {
          this.Label435.Text = Conversions.ToString(Conversions.ToDouble(this.Label435.Text) + 1.0);
          Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\afpr_2004_20h2_x86_.exe");
        }
        catch (Exception ex)
        {
          ProjectData.SetProjectError(ex);
          this.Label408.Text = "1";
          this.Button116.Enabled = true;
          this.Timer20.Enabled = false;
          this.Timer53.Enabled = false;
          this.Button158.Enabled = true;
          this.Button159.Enabled = false;
          this.Button146.TabStop = true;
          this.FlowLayoutPanel3.Location = new Point(400, 108);
          this.FlowLayoutPanel3.Size = new Size(310, 475);
          this.FlowLayoutPanel3.Visible = true;
          this.FlowLayoutPanel3.BringToFront();
          this.Panel42.Visible = true;
          this.Label410.Visible = true;
          this.Label410.Text = "An error occured trying to remove Adobe® Flash™ Player for IE (Not Supported), please try again.";
          this.FlowLayoutPanel3.Controls.SetChildIndex((Control) this.Label350, 1);
          this.Timer52.Enabled = true;
          ProjectData.ClearProjectError();
        }
      }
      else
      {
        this.Button116.Enabled = false;
        this.Label482.Text = "2";
        this.Panel22.Size = new Size(555, 80);
        this.PictureBox52.Image = this.PictureBox39.Image;
        this.PictureBox52.Visible = true;
        this.Label458.Visible = true;
        this.Label458.Text = "Downloading...";
        this.ProgressBar42.Visible = true;
        this.Button31_Click(this.Button31, EventArgs.Empty);
        this.Timer43.Enabled = true;
      }
    }

    private void Button135_Click(object sender, EventArgs e)
    {
      if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\afpr_8.1_x64_.exe"))
      {
        this.Button116.Enabled = false;
        this.Label482.Text = "1";
        this.Panel22.Size = new Size(555, 80);
        this.PictureBox52.Image = this.PictureBox39.Image;
        this.PictureBox52.Visible = true;
        this.Label458.Visible = true;
        this.Label458.Text = "Removing...";
        try
        {
          Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\afpr_8.1_x64_.exe");
        }
        catch (Exception ex)
        {
          ProjectData.SetProjectError(ex);
          this.Label408.Text = "1";
          this.Button116.Enabled = true;
          this.Timer20.Enabled = false;
          this.Timer53.Enabled = false;
          this.Button158.Enabled = true;
          this.Button159.Enabled = false;
          this.Button146.TabStop = true;
          this.FlowLayoutPanel3.Location = new Point(400, 108);
          this.FlowLayoutPanel3.Size = new Size(310, 475);
          this.FlowLayoutPanel3.Visible = true;
          this.FlowLayoutPanel3.BringToFront();
          this.Panel42.Visible = true;
          this.Label410.Visible = true;
          this.Label410.Text = "An error occured trying to remove Adobe® Flash™ Player for IE (Not Supported), please try again.";
          this.FlowLayoutPanel3.Controls.SetChildIndex((Control) this.Label350, 1);
          this.Timer52.Enabled = true;
          ProjectData.ClearProjectError();
        }
      }
      else
      {
        this.Button116.Enabled = false;
        this.Label482.Text = "2";
        this.Panel22.Size = new Size(555, 80);
        this.PictureBox52.Image = this.PictureBox39.Image;
        this.PictureBox52.Visible = true;
        this.Label458.Visible = true;
        this.Label458.Text = "Downloading...";
        this.ProgressBar42.Visible = true;
        this.Button31_Click(this.Button31, EventArgs.Empty);
        this.Timer43.Enabled = true;
      }
    }

    private void Button136_Click(object sender, EventArgs e)
    {
      if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\afpr_8.1_x86_.exe"))
      {
        this.Button116.Enabled = false;
        this.Label482.Text = "1";
        this.Panel22.Size = new Size(555, 80);
        this.PictureBox52.Image = this.PictureBox39.Image;
        this.PictureBox52.Visible = true;
        this.Label458.Visible = true;
        this.Label458.Text = "Removing...";
        try
        {
          Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\afpr_8.1_x86_.exe");
        }
        catch (Exception ex)
        {
          ProjectData.SetProjectError(ex);
          this.Label408.Text = "1";
          this.Button116.Enabled = true;
          this.Timer20.Enabled = false;
          this.Timer53.Enabled = false;
          this.Button158.Enabled = true;
          this.Button159.Enabled = false;
          this.Button146.TabStop = true;
          this.FlowLayoutPanel3.Location = new Point(400, 108);
          this.FlowLayoutPanel3.Size = new Size(310, 475);
          this.FlowLayoutPanel3.Visible = true;
          this.FlowLayoutPanel3.BringToFront();
          this.Panel42.Visible = true;
          this.Label410.Visible = true;
          this.Label410.Text = "An error occured trying to remove Adobe® Flash™ Player for IE (Not Supported), please try again.";
          this.FlowLayoutPanel3.Controls.SetChildIndex((Control) this.Label350, 1);
          this.Timer52.Enabled = true;
          ProjectData.ClearProjectError();
        }
      }
      else
      {
        this.Button116.Enabled = false;
        this.Label482.Text = "2";
        this.Panel22.Size = new Size(555, 80);
        this.PictureBox52.Image = this.PictureBox39.Image;
        this.PictureBox52.Visible = true;
        this.Label458.Visible = true;
        this.Label458.Text = "Downloading...";
        this.ProgressBar42.Visible = true;
        this.Button31_Click(this.Button31, EventArgs.Empty);
        this.Timer43.Enabled = true;
      }
    }

    private void Timer31_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar43.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label459.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer31.Enabled = false;
      this.ProgressBar43.Value = 0;
      this.ProgressBar43.Visible = false;
      this.Button113.Enabled = true;
      this.Button113_Click(this.Button113, EventArgs.Empty);
    }

    private void Timer32_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar43.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label460.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Button113.Enabled = true;
      this.Timer32.Enabled = false;
      this.ProgressBar43.Value = 0;
      this.ProgressBar43.Visible = false;
      this.Button113.Enabled = true;
      this.Button113_Click(this.Button113, EventArgs.Empty);
    }

    private void Timer33_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar44.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label461.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer33.Enabled = false;
      this.ProgressBar44.Value = 0;
      this.ProgressBar44.Visible = false;
      this.Button112.Enabled = true;
      this.Button112_Click(this.Button112, EventArgs.Empty);
    }

    private void Timer34_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar45.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label462.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer34.Enabled = false;
      this.ProgressBar45.Value = 0;
      this.ProgressBar45.Visible = false;
      this.Button114.Enabled = true;
      this.Button114_Click(this.Button114, EventArgs.Empty);
    }

    private void Timer35_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar46.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label463.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer35.Enabled = false;
      this.ProgressBar46.Value = 0;
      this.ProgressBar46.Visible = false;
      this.Button108.Enabled = true;
      this.Button108_Click(this.Button108, EventArgs.Empty);
    }

    private void Timer36_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar47.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label464.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer36.Enabled = false;
      this.ProgressBar47.Value = 0;
      this.ProgressBar47.Visible = false;
      this.Button111.Enabled = true;
      this.Button111_Click(this.Button111, EventArgs.Empty);
    }

    private void Timer37_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar48.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label465.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer37.Enabled = false;
      this.ProgressBar48.Value = 0;
      this.ProgressBar48.Visible = false;
      this.Button110.Enabled = true;
      this.Button110_Click(this.Button110, EventArgs.Empty);
    }

    private void Timer38_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar49.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label466.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer38.Enabled = false;
      this.ProgressBar49.Value = 0;
      this.ProgressBar49.Visible = false;
      this.Button109.Enabled = true;
      this.Button109_Click(this.Button109, EventArgs.Empty);
    }

    private void Timer39_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar51.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label467.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer39.Enabled = false;
      this.ProgressBar51.Value = 0;
      this.ProgressBar51.Visible = false;
      this.Button120.Enabled = true;
      this.Button120_Click(this.Button120, EventArgs.Empty);
    }

    private void Button138_Click(object sender, EventArgs e)
    {
      if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\MSEInstallx64.exe"))
      {
        this.Button120.Enabled = false;
        this.Label492.Text = "1";
        this.Panel34.Size = new Size(555, 80);
        this.PictureBox64.Image = this.PictureBox39.Image;
        this.PictureBox64.Visible = true;
        this.Label470.Visible = true;
        this.Label470.Text = "Updating...";
        if (Operators.CompareString(this.Label196.Text, "Your device is updating...", false) == 0)
        {
          if (!this.Button158.Enabled)
            return;
          int num = (int) MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Support");
        }
        else
        {
          if (!MiroTro.My.MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\MSEInstallx64.exe"))
            return;
          try
          {
            this.Label504.Text = Conversions.ToString(Conversions.ToDouble(this.Label504.Text) + 1.0);
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\MSEInstallx64.exe");
          }
          catch (Exception ex)
          {
            ProjectData.SetProjectError(ex);
            this.Label408.Text = "1";
            this.Button138.Enabled = true;
            this.Timer20.Enabled = false;
            this.Timer53.Enabled = false;
            this.Button158.Enabled = true;
            this.Button159.Enabled = false;
            this.Button146.TabStop = true;
            this.FlowLayoutPanel3.Location = new Point(400, 108);
            this.FlowLayoutPanel3.Size = new Size(310, 475);
            this.FlowLayoutPanel3.Visible = true;
            this.FlowLayoutPanel3.BringToFront();
            this.Panel42.Visible = true;
            this.Label410.Visible = true;
            this.Label410.Text = "An error occured trying to install Microsoft® Security Essentials, please try again.";
            this.FlowLayoutPanel3.Controls.SetChildIndex((Control) this.Label350, 1);
            this.Timer52.Enabled = true;
            ProjectData.ClearProjectError();
          }
        }
      }
      else
      {
        this.Button120.Enabled = false;
        this.Label492.Text = "2";
        this.Panel34.Size = new Size(555, 80);
        this.PictureBox64.Image = this.PictureBox39.Image;
        this.PictureBox64.Visible = true;
        this.Label470.Visible = true;
        this.Label470.Text = "Downloading...";
        this.ProgressBar51.Visible = true;
        this.Button52_Click(this.Button52, EventArgs.Empty);
        this.Timer39.Enabled = true;
      }
    }

    private void Button139_Click(object sender, EventArgs e)
    {
      if (MiroTro.My.MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\MSEInstallx86.exe"))
      {
        this.Button139.Enabled = false;
        this.Label492.Text = "1";
        this.Panel34.Size = new Size(555, 80);
        this.PictureBox64.Image = this.PictureBox39.Image;
        this.PictureBox64.Visible = true;
        this.Label470.Visible = true;
        this.Label470.Text = "Updating...";
        if (Operators.CompareString(this.Label196.Text, "Your device is updating...", false) == 0)
        {
          if (!this.Button158.Enabled)
            return;
          int num = (int) MessageBox.Show("Your system is installing an update, please wait...", "Fabrikam Support");
        }
        else
        {
          if (!MiroTro.My.MyProject.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\MSEInstallx86.exe"))
            return;
          try
          {
            this.Label504.Text = Conversions.ToString(Conversions.ToDouble(this.Label504.Text) + 1.0);
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\\Fabrikam Downloads\\MSEInstallx86.exe");
          }
          catch (Exception ex)
          {
            ProjectData.SetProjectError(ex);
            this.Label408.Text = "1";
            this.Button139.Enabled = true;
            this.Timer20.Enabled = false;
            this.Timer53.Enabled = false;
            this.Button158.Enabled = true;
            this.Button159.Enabled = false;
            this.Button146.TabStop = true;
            this.FlowLayoutPanel3.Location = new Point(400, 108);
            this.FlowLayoutPanel3.Size = new Size(310, 475);
            this.FlowLayoutPanel3.Visible = true;
            this.FlowLayoutPanel3.BringToFront();
            this.Panel42.Visible = true;
            this.Label410.Visible = true;
            this.Label410.Text = "An error occured trying to remove Microsoft® Security Essentials, please try again.";
            this.FlowLayoutPanel3.Controls.SetChildIndex((Control) this.Label350, 1);
            this.Timer52.Enabled = true;
            ProjectData.ClearProjectError();
          }
        }
      }
      else
      {
        this.Button138.Enabled = false;
        this.Label492.Text = "2";
        this.Panel34.Size = new Size(555, 80);
        this.PictureBox64.Image = this.PictureBox39.Image;
        this.PictureBox64.Visible = true;
        this.Label470.Visible = true;
        this.Label470.Text = "Downloading...";
        this.ProgressBar51.Visible = true;
        this.Button52_Click(this.Button52, EventArgs.Empty);
        this.Timer39.Enabled = true;
      }
    }

    private void Timer40_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar54.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label468.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer40.Enabled = false;
      this.ProgressBar54.Value = 0;
      this.ProgressBar54.Visible = false;
      this.Button119.Enabled = true;
      this.Button119_Click(this.Button119, EventArgs.Empty);
    }

    private void Timer41_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar55.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label469.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer41.Enabled = false;
      this.ProgressBar55.Value = 0;
      this.ProgressBar55.Visible = false;
      this.Button118.Enabled = true;
      this.Button118_Click(this.Button118, EventArgs.Empty);
    }

    private void Timer42_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar56.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label470.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer42.Enabled = false;
      this.ProgressBar56.Value = 0;
      this.ProgressBar56.Visible = false;
      this.Button115.Enabled = true;
      this.Button115_Click(this.Button115, EventArgs.Empty);
    }

    private void Timer43_Tick(object sender, EventArgs e)
    {
      if (this.ProgressBar42.Value == Conversions.ToDouble("100"))
      {
        this.Label380.Text = Conversions.ToString(Conversions.ToDouble(this.Label380.Text) + 1.0);
        this.Label471.Text = "Checking";
      }
      if (Operators.CompareString(this.Label380.Text, "4", false) != 0)
        return;
      this.Label380.Text = "0";
      this.Timer43.Enabled = false;
      this.ProgressBar42.Value = 0;
      this.ProgressBar42.Visible = false;
      this.Button116.Enabled = true;
      this.Button116_Click(this.Button116, EventArgs.Empty);
    }
  }
}
