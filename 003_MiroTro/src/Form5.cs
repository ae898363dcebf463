using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace MiroTro
{
    // Form5 is in no file of this part: a plain form holding the controls Form1 uses on it.
    [DesignerGenerated]
    public partial class Form5 : Form
    {
        public Form5()
        {
            InitializeComponent();
        }

        internal virtual Button Button1 { get; set; }

        internal virtual Button Button2 { get; set; }

        internal virtual Button Button3 { get; set; }

        internal virtual Button Button4 { get; set; }

        internal virtual Button Button5 { get; set; }

        internal virtual CheckBox CheckBox1 { get; set; }

        internal virtual CheckBox CheckBox2 { get; set; }

        internal virtual CheckBox CheckBox3 { get; set; }

        internal virtual CheckBox CheckBox4 { get; set; }

        internal virtual CheckBox CheckBox5 { get; set; }

        internal virtual CheckBox CheckBox6 { get; set; }

        internal virtual CheckBox CheckBox7 { get; set; }

        internal virtual CheckBox CheckBox8 { get; set; }

        internal virtual Label Label1 { get; set; }

        internal virtual Label Label2 { get; set; }

        internal virtual Label Label3 { get; set; }

        internal virtual Label Label5 { get; set; }

        internal virtual Label Label6 { get; set; }

        private void InitializeComponent()
        {
            Button1 = new Button { Name = "Button1", Text = "Button1", Location = new Point(12, 12), AutoSize = true };
            Button2 = new Button { Name = "Button2", Text = "Button2", Location = new Point(12, 42), AutoSize = true };
            Button3 = new Button { Name = "Button3", Text = "Button3", Location = new Point(12, 72), AutoSize = true };
            Button4 = new Button { Name = "Button4", Text = "Button4", Location = new Point(12, 102), AutoSize = true };
            Button5 = new Button { Name = "Button5", Text = "Button5", Location = new Point(12, 132), AutoSize = true };
            CheckBox1 = new CheckBox { Name = "CheckBox1", Text = "CheckBox1", Location = new Point(12, 162), AutoSize = true };
            CheckBox2 = new CheckBox { Name = "CheckBox2", Text = "CheckBox2", Location = new Point(12, 192), AutoSize = true };
            CheckBox3 = new CheckBox { Name = "CheckBox3", Text = "CheckBox3", Location = new Point(12, 222), AutoSize = true };
            CheckBox4 = new CheckBox { Name = "CheckBox4", Text = "CheckBox4", Location = new Point(12, 252), AutoSize = true };
            CheckBox5 = new CheckBox { Name = "CheckBox5", Text = "CheckBox5", Location = new Point(12, 282), AutoSize = true };
            CheckBox6 = new CheckBox { Name = "CheckBox6", Text = "CheckBox6", Location = new Point(12, 312), AutoSize = true };
            CheckBox7 = new CheckBox { Name = "CheckBox7", Text = "CheckBox7", Location = new Point(12, 342), AutoSize = true };
            CheckBox8 = new CheckBox { Name = "CheckBox8", Text = "CheckBox8", Location = new Point(12, 372), AutoSize = true };
            Label1 = new Label { Name = "Label1", Text = "Label1", Location = new Point(12, 402), AutoSize = true };
            Label2 = new Label { Name = "Label2", Text = "Label2", Location = new Point(12, 432), AutoSize = true };
            Label3 = new Label { Name = "Label3", Text = "Label3", Location = new Point(12, 462), AutoSize = true };
            Label5 = new Label { Name = "Label5", Text = "Label5", Location = new Point(12, 492), AutoSize = true };
            Label6 = new Label { Name = "Label6", Text = "Label6", Location = new Point(12, 522), AutoSize = true };
            Controls.AddRange(new Control[] { Button1, Button2, Button3, Button4, Button5, CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, Label1, Label2, Label3, Label5, Label6 });
            ClientSize = new Size(260, 564);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            StartPosition = FormStartPosition.Manual;
            Name = "Form5";
            Text = "Form5";
        }
    }
}
