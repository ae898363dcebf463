// Stand-in for the Windows API Code Pack's shell objects and property store: a drive ("D:") parsed
// by name, and its System.Volume.BitLockerProtection (1 = protected, 2 = not protected), from the
// disks of $RUN_DIR/disks.txt (stubs/Disks.cs). A name that is no drive of that file throws, as the
// shell does for a path it cannot parse.
using System;
using System.Linq;
using Microsoft.WindowsAPICodePack.Shell.PropertySystem;

namespace Microsoft.WindowsAPICodePack.Shell
{
    public class ShellObject
    {
        ShellObject() { }

        public ShellProperties Properties { get; private set; }

        public static ShellObject FromParsingName(string parsingName)
        {
            var disk = Disks.Load().FirstOrDefault(d => d["DriveLetter"] != "" && string.Equals(d["DriveLetter"] + ":", parsingName.TrimEnd('\\'), StringComparison.OrdinalIgnoreCase));
            if (disk == null) throw new ArgumentException("The parsing name is not valid: " + parsingName);
            return new ShellObject { Properties = new ShellProperties(disk["BitLocker"] == "1" ? 1 : 2) };
        }
    }
}

namespace Microsoft.WindowsAPICodePack.Shell.PropertySystem
{
    public interface IShellProperty { }

    public class ShellProperty<T> : IShellProperty
    {
        internal ShellProperty(T value) { Value = value; }

        public T Value { get; private set; }
    }

    public class ShellProperties
    {
        readonly int bitLockerProtection;

        internal ShellProperties(int bitLockerProtection) { this.bitLockerProtection = bitLockerProtection; }

        public IShellProperty GetProperty(string canonicalName)
        {
            if (canonicalName != "System.Volume.BitLockerProtection") throw new ArgumentException("Not a known property: " + canonicalName);
            return new ShellProperty<int?>(bitLockerProtection);
        }
    }
}
