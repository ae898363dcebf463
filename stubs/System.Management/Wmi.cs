// Stand-in for System.Management (WMI): the members the parts call, answering from files in the
// run folder ($RUN_DIR) instead of the Windows Management service:
//   wmi-stopped         present: the WMI service is stopped (Connect and method calls throw)
//   systemrestore-off   present: System Restore is turned off (CreateRestorePoint returns 1058)
//   restorepoints.txt   root\default SystemRestore.CreateRestorePoint calls, one a line:
//                       RestorePointType|EventType|Description
using System.Collections.Generic;
using System.IO;
using System.Runtime.InteropServices;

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

    static class Wmi
    {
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
