using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace MiroTro.Tests
{
    public class Form1Tests
    {
        static readonly string RunDir = Environment.GetEnvironmentVariable("RUN_DIR");
        static readonly string ConfigIni = Path.Combine(RunDir, "ProgramData/Northwind Tech/IXRORIO/IXRORIOConfig.ini");
        static readonly string StandInLog = Environment.GetEnvironmentVariable("STANDIN_LOG");

        static bool PumpUntil(Func<bool> done, double seconds)
        {
            var stopAt = DateTime.Now.AddSeconds(seconds);
            while (!done() && DateTime.Now < stopAt)
            {
                Application.DoEvents();
                Thread.Sleep(20);
            }
            return done();
        }

        [Fact]
        public void Program_StartsAndPollersRunCleanly()
        {
            var folder = AppDomain.CurrentDomain.BaseDirectory;
            var info = new ProcessStartInfo("mono", "\"" + Path.Combine(folder, "MiroTro.exe") + "\"") { WorkingDirectory = folder, UseShellExecute = false, RedirectStandardError = true };
            using var program = Process.Start(info);
            var stderr = program.StandardError.ReadToEndAsync();
            Assert.False(program.WaitForExit(12000));
            program.Kill();
            program.WaitForExit(5000);
            Assert.Equal("", stderr.Result);
        }
    }
}
