Imports System.IO
Imports EVLARO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    ReadOnly RunDir As String = Environment.GetEnvironmentVariable("RUN_DIR")
    ReadOnly ConfigIni As String = Path.Combine(RunDir, "ProgramData/Northwind Tech/IXRORIO/IXRORIOConfig.ini")
    ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    Private Shared Function MainAppRuns() As Boolean
        Return Process.GetProcessesByName("Northwind Tech Help").Length > 0
    End Function

    ' The main app's stand-in stays up a few seconds: a new one every 4 s keeps it running.
    Private Function KeepMainAppRunning() As IDisposable
        Dim keeper = New Threading.Timer(Sub(s) Process.Start(Path.Combine(Folder, "Northwind Tech Help")), Nothing, 0, 4000)
        Assert.True(PumpUntil(AddressOf MainAppRuns, 3))
        Return keeper
    End Function

    Private Function Ini(key As String) As String
        Return File.ReadAllLines(ConfigIni).FirstOrDefault(Function(l) l.StartsWith(key & "="))?.Substring(key.Length + 1)
    End Function

    <Fact>
    Public Sub Toast_SlidesInBottomRight_WithTheLiveTheme()
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=ON" & vbCrLf)
        Using KeepMainAppRunning()
            Dim f As New Form1()
            Dim moves As New List(Of Point)
            AddHandler f.LocationChanged, Sub() moves.Add(f.Location)
            f.Show()
            f.Timer1.Enabled = False
            ' One pixel at a time from the right edge of the working area until the window fits
            ' in its bottom-right corner (Mono then centres a CenterScreen form after Load).
            Dim area = Screen.PrimaryScreen.WorkingArea
            Assert.Equal(Enumerable.Range(area.Width - f.Width, f.Width).Reverse(), moves.Where(Function(p) p.Y = area.Height - f.Height).Select(Function(p) p.X))
            Assert.Equal({Color.FromArgb(43, 43, 43), Color.White}, {f.BackColor, f.Label333.ForeColor})
            File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=OFF" & vbCrLf)
            Assert.True(PumpUntil(Function() f.BackColor = Color.White, 2))
            Assert.Equal(Color.Black, f.Label333.ForeColor)
            f.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub Scan_ListsEachDisk_WithItsLetter_EncryptionAndStorageSpaces()
        ' D: is BitLocker-protected, E: shows only through Storage Spaces.
        File.WriteAllText(Path.Combine(RunDir, "disks.txt"), "Fake Disk A|NVMe|SSD|Healthy|0|D|1|0" & vbLf & "Fake Disk B|SATA|HDD|Healthy|1|E|0|1" & vbLf & "Fake Disk C|SATA|SSD|Warning|2|C|0|0" & vbLf)
        Using KeepMainAppRunning()
            Dim f As New Form1()
            f.Timer2.Enabled = False ' the scan alone: no save and close
            f.Show()
            Assert.True(PumpUntil(Function() f.ProgressBar1.Value = 100, 10))
            Assert.Equal({"Fake Disk A | NVMe | SSD | Healthy | D:\ | Encrypted", "Fake Disk B | SATA | HDD | Healthy | E:\ RAID", "Fake Disk C | SATA | SSD | Warning | C:\", ""},
                         {f.Label338.Text, f.Label339.Text, f.Label340.Text, f.Label341.Text})
            Assert.Equal({"DeviceId=0", "NVMe", "SSD", "DeviceId=1", "SATA", "HDD", "DeviceId=2", "SATA", "SSD", Nothing},
                         {Ini("DHID0_DeviceID"), Ini("DHID0_BusType"), Ini("DHID0_MediaType"), Ini("DHID1_DeviceID"), Ini("DHID1_BusType"), Ini("DHID1_MediaType"), Ini("DHID2_DeviceID"), Ini("DHID2_BusType"), Ini("DHID2_MediaType"), Ini("DHID3_DeviceID")})
            f.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub Save_WritesTheLinesWithALetter_SortedByLetter_ThenCloses()
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DH_5=an earlier run" & vbCrLf)
        Using KeepMainAppRunning()
            Dim f As New Form1()
            f.Show()
            f.Timer1.Enabled = False ' the lines below stand for the scan's result
            f.Label338.Text = "Disk A | NVMe | SSD | Healthy | D:\ | Encrypted"
            f.Label339.Text = "Disk B | SATA | HDD | Healthy | DeviceId=1" ' no letter found
            f.Label340.Text = "Disk C | SATA | SSD | Warning | C:\"
            f.Label341.Text = ""
            f.ProgressBar1.Value = 100
            Assert.True(PumpUntil(Function() f.IsDisposed, 6))
        End Using
        Assert.Equal({"Disk C | SATA | SSD | Warning | C:\", "Disk A | NVMe | SSD | Healthy | D:\ | Encrypted", "", "", "", ""},
                     Enumerable.Range(0, 6).Select(Function(i) Ini("DH_" & i)))
    End Sub

    <Fact>
    Public Sub ClosesAtOnce_WithoutTheMainApp_OrWhileSetupRuns()
        Assert.True(PumpUntil(Function() Not MainAppRuns(), 6))
        Dim f As New Form1()
        f.Show()
        Assert.True(PumpUntil(Function() f.IsDisposed, 2))

        Using KeepMainAppRunning()
            Assert.Equal(100, ProgressAtClose(New Form1())) ' closed by the save at the scan's end
            Using setup = Process.Start(Path.Combine(Folder, "SetupIXRORIO"))
                Assert.True(ProgressAtClose(New Form1()) < 100)
                setup.Kill()
            End Using
        End Using
    End Sub

    ' Timer4 ticks every millisecond, so one pump of messages can last until the window closes: the
    ' scan's progress when it closes tells an early close from the one at the end.
    Private Shared Function ProgressAtClose(f As Form1) As Integer
        Dim progress = -1
        AddHandler f.FormClosing, Sub() progress = f.ProgressBar1.Value
        f.Show()
        Assert.True(PumpUntil(Function() f.IsDisposed, 10))
        Return progress
    End Function
End Class
