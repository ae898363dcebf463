// Stand-in for System.Management (WMI): the members the parts call, answering from files in the
// run folder ($RUN_DIR) instead of the Windows Management service:
//   wmi-stopped         present: the WMI service is stopped (Connect and method calls throw)
//   systemrestore-off   present: System Restore is turned off (CreateRestorePoint returns 1058)
//   restorepoints.txt   root\default SystemRestore.CreateRestorePoint calls, one a line:
//                       RestorePointType|EventType|Description
//   disks.txt           the disks (stubs/Disks.cs): SELECT * FROM Win32_DiskDrive, and through
//                       GetRelated each one's partition and logical disk ("D:"), for a disk with a
//                       letter that is not in a Storage Spaces pool
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;

namespace System.Management
{
    public class ObjectGetOptions { }

    public class InvokeMethodOptions { }

    public class ManagementPath
    {
        public ManagementPath(string path) { Path = path; }
        public string Path { get; set; }
    }

    public class ManagementScope
    {
        public ManagementScope(string path) { Path = new ManagementPath(path); }
        public ManagementPath Path { get; set; }
        public void Connect() { Wmi.CheckService(); }
    }

    public class ManagementBaseObject
    {
        readonly Dictionary<string, object> properties = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);

        public object this[string propertyName]
        {
            get { object value; properties.TryGetValue(propertyName, out value); return value; }
            set { properties[propertyName] = value; }
        }
    }

    public class ManagementObject : ManagementBaseObject
    {
        internal string ClassName;
        internal Dictionary<string, string> Disk;

        public ManagementObjectCollection GetRelated(string relatedClass)
        {
            Wmi.CheckService();
            var letter = Disk["StorageSpaces"] == "1" ? "" : Disk["DriveLetter"];
            var related = new List<ManagementBaseObject>();
            if (letter != "" && ClassName == "Win32_DiskDrive" && relatedClass == "Win32_DiskPartition")
                related.Add(Wmi.Object("Win32_DiskPartition", Disk, "DeviceID", "Disk #" + Disk["DeviceId"] + ", Partition #0"));
            else if (letter != "" && ClassName == "Win32_DiskPartition" && relatedClass == "Win32_LogicalDisk")
                related.Add(Wmi.Object("Win32_LogicalDisk", Disk, "DeviceID", letter + ":"));
            return new ManagementObjectCollection(related);
        }

        public ManagementBaseObject GetMethodParameters(string methodName) { return new ManagementBaseObject(); }

        public ManagementBaseObject InvokeMethod(string methodName, ManagementBaseObject inParameters, InvokeMethodOptions options)
        {
            Wmi.CheckService();
            if (ClassName != "SystemRestore" || methodName != "CreateRestorePoint")
                throw new NotSupportedException(ClassName + "." + methodName);
            var result = new ManagementBaseObject();
            result["ReturnValue"] = Wmi.CreateRestorePoint(inParameters);
            return result;
        }
    }

    public class ManagementClass : ManagementObject
    {
        public ManagementClass(ManagementScope scope, ManagementPath path, ObjectGetOptions options) { ClassName = path.Path; }
    }

    public class ManagementObjectSearcher
    {
        readonly string query;

        public ManagementObjectSearcher(string queryString) { query = queryString; }

        public ManagementObjectCollection Get()
        {
            Wmi.CheckService();
            if (!Regex.IsMatch(query, @"^\s*SELECT \* FROM Win32_DiskDrive\s*$", RegexOptions.IgnoreCase))
                throw new NotSupportedException(query);
            return new ManagementObjectCollection(Disks.Load().Select(d => Wmi.Object("Win32_DiskDrive", d, "DeviceID", @"\\.\PHYSICALDRIVE" + d["DeviceId"])));
        }
    }

    public class ManagementObjectCollection : IEnumerable, IDisposable
    {
        readonly List<ManagementBaseObject> objects;

        internal ManagementObjectCollection(IEnumerable<ManagementBaseObject> items) { objects = items.ToList(); }

        public ManagementObjectEnumerator GetEnumerator() { return new ManagementObjectEnumerator(objects.GetEnumerator()); }

        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }

        public void Dispose() { }

        public class ManagementObjectEnumerator : IEnumerator, IDisposable
        {
            List<ManagementBaseObject>.Enumerator items;

            internal ManagementObjectEnumerator(List<ManagementBaseObject>.Enumerator items) { this.items = items; }

            public ManagementBaseObject Current { get { return items.Current; } }

            object IEnumerator.Current { get { return Current; } }

            public bool MoveNext() { return items.MoveNext(); }

            public void Reset() { throw new NotSupportedException(); }

            public void Dispose() { }
        }
    }

    static class Wmi
    {
        internal static ManagementObject Object(string className, Dictionary<string, string> disk, string property, string value)
        {
            var o = new ManagementObject { ClassName = className, Disk = disk };
            o[property] = value;
            return o;
        }

        internal static string RunFile(string name)
        {
            return Path.Combine(Environment.GetEnvironmentVariable("RUN_DIR") ?? ".", name);
        }

        internal static void CheckService()
        {
            if (File.Exists(RunFile("wmi-stopped")))
                throw new COMException("The RPC server is unavailable. (Exception from HRESULT: 0x800706BA)", unchecked((int)0x800706BA));
        }

        internal static uint CreateRestorePoint(ManagementBaseObject p)
        {
            if (File.Exists(RunFile("systemrestore-off"))) return 1058; // ERROR_SERVICE_DISABLED
            File.AppendAllText(RunFile("restorepoints.txt"), p["RestorePointType"] + "|" + p["EventType"] + "|" + p["Description"] + "\n");
            return 0;
        }
    }
}
