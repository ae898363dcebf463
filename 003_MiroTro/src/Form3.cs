using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace MiroTro
{
    // Form3 is in no file of this part: a plain form holding the controls Form1 uses on it.
    [DesignerGenerated]
    public partial class Form3 : Form
    {
        public Form3()
        {
            InitializeComponent();
        }

        internal virtual Button Button1 { get; set; }

        internal virtual Label Label2 { get; set; }

        internal virtual Label Label3 { get; set; }

        internal virtual Label Label4 { get; set; }

        private void InitializeComponent()
        {
            Button1 = new Button { Name = "Button1", Text = "Button1", Location = new Point(12, 12), AutoSize = true };
            Label2 = new Label { Name = "Label2", Text = "Label2", Location = new Point(12, 42), AutoSize = true };
            Label3 = new Label { Name = "Label3", Text = "Label3", Location = new Point(12, 72), AutoSize = true };
            Label4 = new Label { Name = "Label4", Text = "Label4", Location = new Point(12, 102), AutoSize = true };
            Controls.AddRange(new Control[] { Button1, Label2, Label3, Label4 });
            ClientSize = new Size(260, 144);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            StartPosition = FormStartPosition.Manual;
            Name = "Form3";
            Text = "Form3";
        }
    }
}
