using Microsoft.VisualBasic.Devices;

namespace MiroTro.My
{
    // What Visual Basic's My gives a VB program, written by hand for C#: only the members the files call.
    internal static class MyProject
    {
        private static Computer _computer;

        internal static Computer Computer => _computer ??= new Computer();

        internal static MyForms Forms { get; } = new MyForms();

        // Visual Basic's default form instances: made on first use, made again after Close.
        internal sealed class MyForms
        {
            private Form2 _form2;
            private Form3 _form3;
            private Form4 _form4;
            private Form5 _form5;
            private Form1 _form1;

            private static T Get<T>(ref T instance) where T : System.Windows.Forms.Form, new()
            {
                if (instance == null || instance.IsDisposed)
                    instance = new T();
                return instance;
            }

            internal Form1 Form1 { get => Get(ref _form1); set => _form1 = value; }
            internal Form2 Form2 { get => Get(ref _form2); set => _form2 = value; }
            internal Form3 Form3 { get => Get(ref _form3); set => _form3 = value; }
            internal Form4 Form4 { get => Get(ref _form4); set => _form4 = value; }
            internal Form5 Form5 { get => Get(ref _form5); set => _form5 = value; }
        }
    }
}

namespace MiroTro.My.Resources
{
}
