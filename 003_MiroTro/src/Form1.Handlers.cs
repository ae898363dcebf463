using System;
using System.Windows.Forms;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        private void Button108_MouseEnter(object sender, EventArgs e)
        {
            if (Panel27.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button110_MouseEnter(object sender, EventArgs e)
        {
            if (Panel29.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button111_MouseEnter(object sender, EventArgs e)
        {
            if (Panel28.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button112_MouseEnter(object sender, EventArgs e)
        {
            if (Panel24.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button113_MouseEnter(object sender, EventArgs e)
        {
            if (Panel23.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button114_MouseEnter(object sender, EventArgs e)
        {
            if (Panel26.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button115_MouseEnter(object sender, EventArgs e)
        {
            if (Panel37.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button116_MouseEnter(object sender, EventArgs e)
        {
            if (Panel25.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button118_MouseEnter(object sender, EventArgs e)
        {
            if (Panel36.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button119_MouseEnter(object sender, EventArgs e)
        {
            if (Panel35.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button120_MouseEnter(object sender, EventArgs e)
        {
            if (Panel34.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button121_MouseEnter(object sender, EventArgs e)
        {
            if (Panel33.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button122_MouseEnter(object sender, EventArgs e)
        {
            if (Panel32.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Button123_MouseEnter(object sender, EventArgs e)
        {
            if (Panel31.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Label318_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label319_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label320_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label321_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label322_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label323_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label324_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label325_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label326_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label327_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label328_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label329_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label330_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label331_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label332_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label333_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label334_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label335_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label336_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label337_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label338_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label339_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label340_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label341_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label342_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label343_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label446_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label447_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label450_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label451_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label471_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label472_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Label473_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel12_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel13_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel14_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel15_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel16_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel17_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel18_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel19_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel20_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel21_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel22_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel23_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel23_MouseEnter(object sender, EventArgs e)
        {
            if (Panel23.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel24_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel24_MouseEnter(object sender, EventArgs e)
        {
            if (Panel24.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel25_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel26_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel26_MouseEnter(object sender, EventArgs e)
        {
            if (Panel26.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel27_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel27_MouseEnter(object sender, EventArgs e)
        {
            if (Panel27.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel28_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel28_MouseEnter(object sender, EventArgs e)
        {
            if (Panel28.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel29_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel29_MouseEnter(object sender, EventArgs e)
        {
            if (Panel29.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel30_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel30_MouseEnter(object sender, EventArgs e)
        {
            if (Panel30.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel31_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel31_MouseEnter(object sender, EventArgs e)
        {
            if (Panel31.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel32_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel32_MouseEnter(object sender, EventArgs e)
        {
            if (Panel32.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel33_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel33_MouseEnter(object sender, EventArgs e)
        {
            if (Panel33.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel34_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel34_MouseEnter(object sender, EventArgs e)
        {
            if (Panel34.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel35_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel35_MouseEnter(object sender, EventArgs e)
        {
            if (Panel35.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel36_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel36_MouseEnter(object sender, EventArgs e)
        {
            if (Panel36.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void Panel37_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Panel37_MouseEnter(object sender, EventArgs e)
        {
            if (Panel37.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void PictureBox100_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox101_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox102_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox103_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox104_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox104_MouseEnter(object sender, EventArgs e)
        {
            if (Panel31.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void PictureBox105_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox105_MouseEnter(object sender, EventArgs e)
        {
            if (Panel32.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void PictureBox106_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox43_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox70_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox73_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox76_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox79_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox82_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox87_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox88_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox91_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox95_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox96_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox97_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox98_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void PictureBox99_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Picturebox40_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Picturebox42_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Picturebox44_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Picturebox45_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Picturebox46_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Picturebox66_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void Picturebox67_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar31_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar32_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar33_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar34_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar35_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar36_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar37_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar38_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar39_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar40_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar41_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar42_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar43_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar44_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar45_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar46_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar47_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar48_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar49_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar50_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar52_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void ProgressBar53_DoubleClick(object sender, EventArgs e)
        {
            // Its body is not in the sources.
        }

        private void button109_MouseEnter(object sender, EventArgs e)
        {
            if (Panel30.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label329_MouseEnter(object sender, EventArgs e)
        {
            if (Panel23.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label330_MouseEnter(object sender, EventArgs e)
        {
            if (Panel24.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label331_MouseEnter(object sender, EventArgs e)
        {
            if (Panel25.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label332_MouseEnter(object sender, EventArgs e)
        {
            if (Panel26.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label333_MouseEnter(object sender, EventArgs e)
        {
            if (Panel27.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label334_MouseEnter(object sender, EventArgs e)
        {
            if (Panel28.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label335_MouseEnter(object sender, EventArgs e)
        {
            if (Panel29.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label336_MouseEnter(object sender, EventArgs e)
        {
            if (Panel30.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label337_MouseEnter(object sender, EventArgs e)
        {
            if (Panel31.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label338_MouseEnter(object sender, EventArgs e)
        {
            if (Panel32.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label339_MouseEnter(object sender, EventArgs e)
        {
            if (Panel33.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label340_MouseEnter(object sender, EventArgs e)
        {
            if (Panel34.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label341_MouseEnter(object sender, EventArgs e)
        {
            if (Panel35.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label342_MouseEnter(object sender, EventArgs e)
        {
            if (Panel36.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label343_MouseEnter(object sender, EventArgs e)
        {
            if (Panel37.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label471_MouseEnter(object sender, EventArgs e)
        {
            if (Panel35.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label472_MouseEnter(object sender, EventArgs e)
        {
            if (Panel36.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void label473_MouseEnter(object sender, EventArgs e)
        {
            if (Panel37.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox100_MouseEnter(object sender, EventArgs e)
        {
            if (Panel27.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox101_MouseEnter(object sender, EventArgs e)
        {
            if (Panel28.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox102_MouseEnter(object sender, EventArgs e)
        {
            if (Panel29.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox103_MouseEnter(object sender, EventArgs e)
        {
            if (Panel30.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox66_MouseEnter(object sender, EventArgs e)
        {
            if (Panel36.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox67_MouseEnter(object sender, EventArgs e)
        {
            if (Panel37.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox96_MouseEnter(object sender, EventArgs e)
        {
            if (Panel25.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox97_MouseEnter(object sender, EventArgs e)
        {
            if (Panel23.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox98_MouseEnter(object sender, EventArgs e)
        {
            if (Panel24.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void picturebox99_MouseEnter(object sender, EventArgs e)
        {
            if (Panel26.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar42_MouseEnter(object sender, EventArgs e)
        {
            if (Panel25.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar43_MouseEnter(object sender, EventArgs e)
        {
            if (Panel23.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar44_MouseEnter(object sender, EventArgs e)
        {
            if (Panel24.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar45_MouseEnter(object sender, EventArgs e)
        {
            if (Panel26.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar46_MouseEnter(object sender, EventArgs e)
        {
            if (Panel27.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar47_MouseEnter(object sender, EventArgs e)
        {
            if (Panel28.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar48_MouseEnter(object sender, EventArgs e)
        {
            if (Panel29.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }

        private void progressbar49_MouseEnter(object sender, EventArgs e)
        {
            if (Panel30.BorderStyle == System.Windows.Forms.BorderStyle.FixedSingle)
            {
            }
            else
            {
                Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }
    }
}
