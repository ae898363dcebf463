/*
 * Mouse clicks, scrolls and wheel turns on FlowLayoutPanel1 move keyboard focus to Button69, and a
 * plain Click on the panel hides Panel6.
 */
using System;
using System.Windows.Forms;

namespace MiroTro
{
    public partial class Form1
    {
        private void FlowLayoutPanel1_MouseClick(object sender, MouseEventArgs e)
        {
            Button69.Select();
        }

        private void FlowLayoutPanel1_Scroll(object sender, ScrollEventArgs e)
        {
            Button69.Select();
        }

        private void FlowLayoutPanel1_MouseWheel(object sender, MouseEventArgs e)
        {
            Button69.Select();
        }

        /// <summary>
        /// If both handlers are wired, one click raises both Click and MouseClick, so it hides
        /// Panel6 and also focuses Button69.
        /// </summary>
        private void FlowLayoutPanel1_Click(object sender, EventArgs e)
        {
            Panel6.Visible = false;
        }
    }
}
