using System;
using System.Windows.Forms;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        private void Button121_Click(object sender, EventArgs e)
        {
        }

        private void Button122_Click(object sender, EventArgs e)
        {
        }

        private void Button124_Click(object sender, EventArgs e)
        {
        }

        private void Button126_Click(object sender, EventArgs e)
        {
        }

        private void Button131_Click(object sender, EventArgs e)
        {
        }

        private void Button132_Click(object sender, EventArgs e)
        {
        }

        private void Button158_Click(object sender, EventArgs e)
        {
        }

        private void Button161_Click(object sender, EventArgs e)
        {
        }

        private void Button162_Click(object sender, EventArgs e)
        {
        }

        private void Button29_Click(object sender, EventArgs e)
        {
        }

        private void Button30_Click(object sender, EventArgs e)
        {
        }

        private void Button38_Click(object sender, EventArgs e)
        {
        }

        private void Button39_Click(object sender, EventArgs e)
        {
        }

        private void Button40_Click(object sender, EventArgs e)
        {
        }

        private void Button42_Click(object sender, EventArgs e)
        {
        }

        private void Button44_Click(object sender, EventArgs e)
        {
        }

        private void Button45_Click(object sender, EventArgs e)
        {
        }

        private void Button46_Click(object sender, EventArgs e)
        {
        }

        private void Button47_Click(object sender, EventArgs e)
        {
        }

        private void Button50_Click(object sender, EventArgs e)
        {
        }

        private void Button51_Click(object sender, EventArgs e)
        {
        }

        private void Button52_Click(object sender, EventArgs e)
        {
        }

        private void Button53_Click(object sender, EventArgs e)
        {
        }

        private void Button54_Click(object sender, EventArgs e)
        {
        }

        private void Button55_Click(object sender, EventArgs e)
        {
        }

        private void Button56_Click(object sender, EventArgs e)
        {
        }

        private void Button57_Click(object sender, EventArgs e)
        {
        }

        private void Label449_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label474_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label475_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label476_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label477_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label478_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label479_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label480_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label481_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label482_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label483_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label484_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label485_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label486_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label487_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label488_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label489_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label490_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label491_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label492_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label493_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label494_TextChanged(object sender, EventArgs e)
        {
        }

        private void Label495_TextChanged(object sender, EventArgs e)
        {
        }

        private void Timer19_Tick(object sender, EventArgs e)
        {
        }

        private void Timer20_Tick(object sender, EventArgs e)
        {
        }

        private void Timer21_Tick(object sender, EventArgs e)
        {
        }

        private void Timer22_Tick(object sender, EventArgs e)
        {
        }

        private void Timer23_Tick(object sender, EventArgs e)
        {
        }
    }
}
