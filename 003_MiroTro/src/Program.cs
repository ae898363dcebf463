using System;
using System.Windows.Forms;

namespace MiroTro
{
    // The start Visual Basic's application framework gave the program: Form1's default instance.
    internal static class Program
    {
        [STAThread]
        private static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(My.MyProject.Forms.Form1);
        }
    }
}
