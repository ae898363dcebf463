Imports System.IO
Imports Microsoft.Win32
Imports ValraTor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    ReadOnly RunDir As String = Environment.GetEnvironmentVariable("RUN_DIR")
    ReadOnly ConfigIni As String = Path.Combine(RunDir, "ProgramData/Northwind Tech/IXRORIO/IXRORIOConfig.ini")
    ReadOnly Points As String = Path.Combine(RunDir, "restorepoints.txt")
    ReadOnly StandInLog As String = Environment.GetEnvironmentVariable("STANDIN_LOG")
    Const SystemRestoreKey = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore"

    Private Function Open() As Form1
        File.WriteAllText(StandInLog, "")
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Private Function Create(f As Form1) As String
        File.WriteAllText(StandInLog, "")
        f.Button1.PerformClick()
        Assert.True(f.Button1.Enabled AndAlso f.Button2.Enabled AndAlso f.Button3.Enabled)
        Return f.TextBox4.Text
    End Function

    <Fact>
    Public Sub Create_RecordsThePointAndConfirmsItInTheListing()
        File.Delete(Points)
        Dim f = Open()
        Dim enabledDuring As Boolean = True
        Dim probe As New Threading.Thread(Sub()
                                              Threading.Thread.Sleep(1500)
                                              enabledDuring = f.Button1.Enabled OrElse f.Button2.Enabled OrElse f.Button3.Enabled
                                          End Sub)
        probe.Start()
        Dim text = Create(f)
        probe.Join()
        Assert.False(enabledDuring)
        Assert.StartsWith("System Restore point created successfully.", text)
        Assert.Contains("System Restore point creation confirmed.", text)
        Dim records = File.ReadAllLines(Points)
        Assert.Equal(2, records.Length)
        Assert.Matches("^12\|100\|Northwind Helpdesk \| \d\d-\d\d-\d{4} \d\d:\d\d:\d\d$", records(0))
        Assert.Equal(records(0).Replace("|100|", "|101|"), records(1))
        Assert.DoesNotContain("SystemPropertiesProtection.exe", File.ReadAllText(StandInLog))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Create_Fails_ToManualPathOrHint()
        Dim f = Open()
        ' System Restore turned off: CreateRestorePoint answers non-zero.
        File.WriteAllText(Path.Combine(RunDir, "systemrestore-off"), "")
        Dim text = Create(f)
        File.Delete(Path.Combine(RunDir, "systemrestore-off"))
        Assert.StartsWith("❌ Failed to create System Restore point.", text)
        Assert.Contains("Click the Create... button in the System Properties box.", text)
        Assert.StartsWith("Northwind Helpdesk | ", Clipboard.GetText())
        Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Contains("ran SystemPropertiesProtection.exe"), 5))
        Assert.DoesNotContain("Get-ComputerRestorePoint", File.ReadAllText(StandInLog))

        ' The point is made but the listing cannot confirm it (no PowerShell).
        Dim pathVar = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", String.Join(":", pathVar.Split(":"c).Where(Function(d) Not File.Exists(Path.Combine(d, "powershell.exe")))))
        Clipboard.Clear()
        Try
            text = Create(f)
        Finally
            Environment.SetEnvironmentVariable("PATH", pathVar)
        End Try
        Assert.StartsWith("❌ Failed to create System Restore point.", text)
        Assert.StartsWith("Northwind Helpdesk | ", Clipboard.GetText())
        Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Contains("ran SystemPropertiesProtection.exe"), 5))

        ' The WMI service is stopped: the call throws.
        File.WriteAllText(Path.Combine(RunDir, "wmi-stopped"), "")
        text = Create(f)
        File.Delete(Path.Combine(RunDir, "wmi-stopped"))
        Assert.StartsWith("❌ System Restore may be turned off. Read the hint to check if it is turned on.", text)
        Assert.Equal("", File.ReadAllText(StandInLog))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RestoreAndConfigure_OpenTheWindowsTools()
        Dim f = Open()
        File.WriteAllText(StandInLog, "")
        f.Button2.PerformClick()
        f.Button3.PerformClick()
        Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Contains("ran SystemPropertiesProtection.exe"), 5))
        Assert.Contains("ran rstrui.exe", File.ReadAllText(StandInLog))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Load_RemovesTheCreationFrequencyLimit_UnlessAlreadyZero()
        Registry.SetValue(SystemRestoreKey, "SystemRestorePointCreationFrequency", 1440, RegistryValueKind.DWord)
        Dim f = Open()
        Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Contains("ran powershell.exe"), 5))
        Assert.Contains("-ExecutionPolicy Bypass -NoProfile -Command Set-ItemProperty -Path 'HKLM:\SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore' -Name 'SystemRestorePointCreationFrequency' -Value 0", File.ReadAllText(StandInLog))
        f.Dispose()

        Registry.SetValue(SystemRestoreKey, "SystemRestorePointCreationFrequency", 0, RegistryValueKind.DWord)
        f = Open()
        PumpUntil(Function() False, 1)
        Assert.Equal("", File.ReadAllText(StandInLog))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Theme_FollowsDarkModeAtLoadAndLive()
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=ON" & vbCrLf)
        Dim f = Open()
        Assert.Equal({Color.FromArgb(32, 32, 32), Color.FromArgb(43, 43, 43), Color.FromArgb(50, 50, 50)}, {f.BackColor, f.Panel1.BackColor, f.Button1.BackColor})
        Assert.Equal(FlatStyle.Flat, f.Button3.FlatStyle)
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=OFF" & vbCrLf)
        Assert.True(PumpUntil(Function() f.BackColor = Color.White, 3))
        Assert.Equal({SystemColors.GradientActiveCaption, SystemColors.Control}, {f.Panel1.BackColor, f.Button1.BackColor})
        Assert.Equal(FlatStyle.System, f.Button3.FlatStyle)
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=ON" & vbCrLf)
        Assert.True(PumpUntil(Function() f.BackColor = Color.FromArgb(32, 32, 32), 3))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Close_StartsTheMainApp()
        ' Started as a user starts it: Application.StartupPath is then the program folder.
        Application.DoEvents() ' sends the X server the close of this process's own Form1 windows
        File.WriteAllText(StandInLog, "")
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Using program = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(folder, "ValraTor.exe") & """") With {.WorkingDirectory = folder, .UseShellExecute = False})
            Using search = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name ""^Northwind Helpdesk . System Restore$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Assert.True(search.WaitForExit(15000))
                CloseWindow(Long.Parse(search.StandardOutput.ReadLine()))
            End Using
            Assert.True(program.WaitForExit(15000))
        End Using
        Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Contains("started Northwind Helpdesk.exe"), 3))
    End Sub
End Class
