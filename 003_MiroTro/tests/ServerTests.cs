using System;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace MiroTro.Tests
{
    public partial class Form1Tests
    {
        [Fact]
        public void Timer18_PingsTheVendorOnItsSixtiethTick_Label309ReadsOnline()
        {
            using var server = DownloadServer();
            try
            {
                var f = Open();
                var tick = typeof(Timer).GetMethod("OnTick", BindingFlags.NonPublic | BindingFlags.Instance);
                for (var i = 0; i < 60 && f.Label309.Text != "online"; i++)
                    tick.Invoke(f.Timer18, new object[] { EventArgs.Empty });
                Assert.Equal("online", f.Label309.Text);
                f.Close();
            }
            finally { server.Kill(); }
        }
    }
}
