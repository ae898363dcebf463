using System;
using System.Diagnostics;
using System.IO;
using Xunit;

namespace MiroTro.Tests
{
    public partial class Form1Tests
    {
        [Fact]
        public void SoftwareStatus_OpensTheListWhenTheDataFileIsThere()
        {
            // Mono looks for C:\ProgramData\Northwind Tech\IXRORIO\IXRORIOData.ini as that name in the working
            // folder: linked to the run's data file there, as make run links it in the program folder.
            var data = Path.Combine(RunDir, "ProgramData/Northwind Tech/IXRORIO/IXRORIOData.ini");
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/IXRORIOData.ini"), data, true);
            Process.Start("ln", "-sfn \"" + data + "\" \"C:\\ProgramData\\Northwind Tech\\IXRORIO\\IXRORIOData.ini\"").WaitForExit();
            var f = Open();
            Assert.False(f.FlowLayoutPanel2.Visible);
            Click(f.Button127);
            Assert.True(f.FlowLayoutPanel2.Visible);
            f.Close();
        }
    }
}
