using System;
using System.Windows.Forms;

namespace MiroTro
{
    public partial class Form1 : Form
    {
        private void Form1_Load(object sender, EventArgs e)
        {
        }

        private void form1_FormClosing(object sender, FormClosingEventArgs e)
        {
        }
    }
}
