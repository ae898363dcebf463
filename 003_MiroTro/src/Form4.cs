using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace MiroTro
{
    // Form4 is in no file of this part: a plain form holding the controls Form1 uses on it.
    [DesignerGenerated]
    public partial class Form4 : Form
    {
        public Form4()
        {
            InitializeComponent();
        }

        internal virtual Button Button1 { get; set; }

        internal virtual Button Button2 { get; set; }

        internal virtual Button Button3 { get; set; }

        internal virtual Label Label1 { get; set; }

        internal virtual Label Label2 { get; set; }

        internal virtual Label Label3 { get; set; }

        internal virtual Label Label4 { get; set; }

        internal virtual Label Label5 { get; set; }

        private void InitializeComponent()
        {
            Button1 = new Button { Name = "Button1", Text = "Button1", Location = new Point(12, 12), AutoSize = true };
            Button2 = new Button { Name = "Button2", Text = "Button2", Location = new Point(12, 42), AutoSize = true };
            Button3 = new Button { Name = "Button3", Text = "Button3", Location = new Point(12, 72), AutoSize = true };
            Label1 = new Label { Name = "Label1", Text = "Label1", Location = new Point(12, 102), AutoSize = true };
            Label2 = new Label { Name = "Label2", Text = "Label2", Location = new Point(12, 132), AutoSize = true };
            Label3 = new Label { Name = "Label3", Text = "Label3", Location = new Point(12, 162), AutoSize = true };
            Label4 = new Label { Name = "Label4", Text = "Label4", Location = new Point(12, 192), AutoSize = true };
            Label5 = new Label { Name = "Label5", Text = "Label5", Location = new Point(12, 222), AutoSize = true };
            Controls.AddRange(new Control[] { Button1, Button2, Button3, Label1, Label2, Label3, Label4, Label5 });
            ClientSize = new Size(260, 264);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            StartPosition = FormStartPosition.Manual;
            Name = "Form4";
            Text = "Form4";
        }
    }
}
