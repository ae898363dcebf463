// The device stand-in shared by the WMI, PowerShell and shell-property stand-ins (and read by
// powershell.exe): the PC's physical disks, from $RUN_DIR/disks.txt, one a line in the order
// Get-PhysicalDisk lists them (blank lines and lines starting with # are skipped):
//   FriendlyName|BusType|MediaType|HealthStatus|DeviceId|DriveLetter|BitLocker|StorageSpaces
// e.g. "Fake Disk A|NVMe|SSD|Healthy|0|D|1|0". DriveLetter may be empty; BitLocker 1 = the volume is
// protected; StorageSpaces 1 = the disk is in a Storage Spaces pool, so its volume's letter shows
// only through the virtual disk (Get-VirtualDisk), not through Win32_DiskDrive.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

static class Disks
{
    internal static readonly string[] Columns = { "FriendlyName", "BusType", "MediaType", "HealthStatus", "DeviceId", "DriveLetter", "BitLocker", "StorageSpaces" };

    internal static List<Dictionary<string, string>> Load()
    {
        var file = Path.Combine(Environment.GetEnvironmentVariable("RUN_DIR") ?? ".", "disks.txt");
        if (!File.Exists(file)) return new List<Dictionary<string, string>>();
        return File.ReadAllLines(file)
            .Where(line => line.Trim() != "" && !line.StartsWith("#"))
            .Select(line => line.Split('|'))
            .Select(f => Columns.Select((c, i) => new { c, v = i < f.Length ? f[i].Trim() : "" })
                .ToDictionary(p => p.c, p => p.v, StringComparer.OrdinalIgnoreCase))
            .ToList();
    }
}
