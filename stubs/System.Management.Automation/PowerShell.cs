// Stand-in for the PowerShell SDK: PowerShell.Create, Commands, Invoke, PSCommand.AddScript and
// PSObject. It runs one kind of script, `Get-PhysicalDisk | select <Property>`, on the disks of
// $RUN_DIR/disks.txt (stubs/Disks.cs): one object per disk, in order, whose ToString is PowerShell's
// "@{Property=value}" with the property named in MSFT_PhysicalDisk's own case, whatever case the
// script typed.
using System.Collections.ObjectModel;
using System.Linq;
using System.Text.RegularExpressions;

namespace System.Management.Automation
{
    public sealed class PSCommand
    {
        internal string Script;

        public PSCommand AddScript(string script) { Script = script; return this; }
    }

    public class PSObject
    {
        readonly string name, value;

        internal PSObject(string name, string value) { this.name = name; this.value = value; }

        public override string ToString() { return "@{" + name + "=" + value + "}"; }
    }

    public sealed class PowerShell
    {
        PowerShell() { }

        public static PowerShell Create() { return new PowerShell(); }

        public PSCommand Commands { get; set; }

        public Collection<PSObject> Invoke()
        {
            var m = Regex.Match(Commands.Script, @"^\s*Get-PhysicalDisk\s*\|\s*select(?:-object)?\s+(\w+)\s*$", RegexOptions.IgnoreCase);
            if (!m.Success) throw new NotSupportedException(Commands.Script);
            var name = Disks.Columns.Take(5).FirstOrDefault(c => string.Equals(c, m.Groups[1].Value, StringComparison.OrdinalIgnoreCase)) ?? m.Groups[1].Value;
            return new Collection<PSObject>(Disks.Load().Select(d => new PSObject(name, d.ContainsKey(name) ? d[name] : "")).ToList());
        }
    }
}
