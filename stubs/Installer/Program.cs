// Stand-in for a vendor's installer (served by stubs/download-server.py under the installer's file
// name): it appends "installed <its file name> <arguments>" to the stand-ins' log and ends.
using System;
using System.IO;

namespace StandInInstaller
{
    internal static class Program
    {
        private static int Main(string[] args)
        {
            string name = Path.GetFileName(Environment.GetCommandLineArgs()[0]);
            string line = "installed " + name + (args.Length > 0 ? " " + string.Join(" ", args) : "") + Environment.NewLine;
            string log = Environment.GetEnvironmentVariable("STANDIN_LOG");
            if (string.IsNullOrEmpty(log))
                Console.Error.Write(line);
            else
                File.AppendAllText(log, line);
            return 0;
        }
    }
}
