using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace MiroTro
{
    // Form2 is in no file of this part: a plain form holding the controls Form1 uses on it.
    [DesignerGenerated]
    public partial class Form2 : Form
    {
        public Form2()
        {
            InitializeComponent();
        }

        internal virtual Button Button88 { get; set; }

        internal virtual Label Label2 { get; set; }

        private void InitializeComponent()
        {
            Button88 = new Button { Name = "Button88", Text = "Button88", Location = new Point(12, 12), AutoSize = true };
            Label2 = new Label { Name = "Label2", Text = "Label2", Location = new Point(12, 42), AutoSize = true };
            Controls.AddRange(new Control[] { Button88, Label2 });
            ClientSize = new Size(260, 84);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            StartPosition = FormStartPosition.Manual;
            Name = "Form2";
            Text = "Form2";
        }
    }
}
