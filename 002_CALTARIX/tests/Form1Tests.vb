Imports System.IO
Imports Microsoft.Win32
Imports CALTARIX

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable
    ReadOnly Shared Folder As String = Path.Combine(Environment.GetEnvironmentVariable("RUN_DIR"), "ProgramData/Northwind Tech/IXRORIO")
    ReadOnly ConfigIni As String = Path.Combine(Folder, "IXRORIOConfig.ini")
    ReadOnly StandInLog As String = Environment.GetEnvironmentVariable("STANDIN_LOG")

    ' Runs a bash script in the background; click NAME clicks the visible window of that caption (xdotool).
    Private Shared Function Bash(script As String) As Process
        Dim p = Process.Start(New ProcessStartInfo("bash") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        p.StandardInput.Write("click() { w=$(timeout 10 xdotool search --sync --onlyvisible --name ""^$1$"" | head -1) && xdotool mousemove --window $w 5 5 click 1; sleep 0.4; }" & vbLf & script)
        p.StandardInput.Close()
        Return p
    End Function

    Private Sub Ini(ParamArray lines As String())
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & String.Join(vbCrLf, lines) & vbCrLf)
    End Sub

    Private Function ReadIni(key As String) As String
        Return File.ReadAllLines(ConfigIni).FirstOrDefault(Function(l) l.StartsWith(key & "="))?.Substring(key.Length + 1)
    End Function

    Private Function Logged(ParamArray lines As String()) As Boolean
        Return PumpUntil(Function() lines.All(Function(l) File.ReadAllText(StandInLog).Contains(l & vbLf)), 5)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Application.DoEvents()
    End Sub

    Private Shared Function Show() As Form1
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Private Shared Sub Raise(c As Control, handler As String)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Offline(f As Form1) As Boolean
        Return PumpUntil(Function() f.TextBox1.Text = "offonline", 5)
    End Function

    <Fact>
    Public Sub Pages_FollowToolPathsWarrantyDateAnswerAndOnlineState()
        File.Delete(ConfigIni)
        Dim f = Show()
        Assert.True(f.Panel1.Visible)
        f.Button12.PerformClick()
        Assert.True(f.Panel6.Visible)
        Assert.False(f.Button1.Enabled)
        f.Button12.PerformClick()
        Assert.True(f.Panel2.Visible)
        f.CheckBox2.Checked = True
        Assert.True(Offline(f))
        f.Button12.PerformClick()
        Assert.True(f.Panel4.Visible)
        f.Button12.PerformClick()
        Assert.True(f.Panel5.Visible)
        f.Button12.PerformClick()
        Assert.True(f.Panel10.Visible)
        Assert.Equal("Finish", f.Button12.Text)
        f.Button1.PerformClick()
        Assert.True(f.Panel5.Visible)
        Assert.Equal("Next", f.Button12.Text)
        f.Dispose()

        ' A returning user, online: tools set, warranty saved.
        Ini("DUL2=ms-settings:storagesense", "WDATE=" & CStr(Today.AddDays(30)))
        f = Show()
        f.Timer3.Enabled = False
        f.TextBox1.Text = "online"
        f.Button12.PerformClick()
        Assert.True(f.Panel7.Visible)
        Raise(f.Panel7, "OnDoubleClick")
        Assert.True(f.Panel6.Visible)
        f.Button12.PerformClick()
        Assert.True(f.Panel8.Visible)
        f.Button12.PerformClick()
        Assert.True(f.Panel9.Visible)
        Raise(f.Panel9, "OnDoubleClick")
        Assert.True(f.Panel4.Visible)
        Assert.False(f.Timer5.Enabled)
        f.Button1.PerformClick()
        Assert.True(f.Panel8.Visible)
        Raise(f.Panel8, "OnDoubleClick")
        Assert.True(f.Panel2.Visible)
        Assert.False(f.Button12.Enabled)
        f.Button1.PerformClick()
        Assert.True(f.Panel7.Visible)
    End Sub

    <Fact>
    Public Sub ToolLocations_SaveAtOnce_ClearBrowseDefaultsAndScan()
        Ini()
        Dim f = Show()
        f.TextBox34.Text = "D:\Tools\defrag.exe"
        Assert.Equal("D:\Tools\defrag.exe", ReadIni("DSL2"))
        Raise(f.Button68, "OnClick")
        Assert.Equal("", ReadIni("DSL2"))
        Raise(f.Button65, "OnClick")
        Assert.Equal({"ms-settings:storagesense", "dfrgui.exe", "windowsdefender:"}, {ReadIni("DUL2"), ReadIni("DSL2"), ReadIni("AVL2")})

        ' Browse: type a file's path into the dialog.
        Bash("w=$(timeout 10 xdotool search --sync --onlyvisible --name '^Open File Dialog$' | head -1); xdotool mousemove --window $w 100 100 type " & Path.GetFullPath("CALTARIX.exe") & "; xdotool key Return")
        Raise(f.Button73, "OnClick")
        Assert.Equal(Path.GetFullPath("CALTARIX.exe"), f.TextBox35.Text)
        Assert.Equal(f.TextBox35.Text, ReadIni("AVL2"))

        ' Scan: here a folder named "C:\Program Files" in the working folder is what the scan finds.
        Dim home = Environment.CurrentDirectory
        Dim scan = Path.Combine(Environment.GetEnvironmentVariable("RUN_DIR"), "scan")
        Directory.CreateDirectory(scan)
        Dim pf = "cd '" & scan & "'; p='C:\Program Files'; "
        Bash(pf & "mkdir -p ""$p/Kaspersky/bin"" ""$p (x86)/Piriform""; touch ""$p/Kaspersky/bin/AVP.exe"" ""$p (x86)/Piriform/Defraggler.exe""").WaitForExit()
        Environment.CurrentDirectory = scan
        Try
            Raise(f.Button66, "OnClick")
            Assert.EndsWith("Piriform/Defraggler.exe", ReadIni("DSL2"))
            Assert.EndsWith("Kaspersky/bin/AVP.exe", ReadIni("AVL2"))
            Assert.Equal("ms-settings:storagesense", ReadIni("DUL2"))
            Bash(pf & "rm -r ""$p"" ""$p (x86)""").WaitForExit()
            Raise(f.Button66, "OnClick")
            Assert.Equal({"dfrgui.exe", "windowsdefender:"}, {ReadIni("DSL2"), ReadIni("AVL2")})
            Assert.True(f.Button12.Enabled)
        Finally
            Environment.CurrentDirectory = home
        End Try
    End Sub

    <Fact>
    Public Sub Warranty_AnswerAndTicksSetTheDate_LeavingThePageSavesIt()
        Ini("DUL2=dfrgui.exe")
        Dim f = Show()
        f.Button12.PerformClick()
        f.Button12.PerformClick()
        Assert.True(f.Panel2.Visible)
        Assert.False(f.Button12.Enabled)
        f.CheckBox1.Checked = True
        f.CheckBox2.Checked = True
        Assert.False(f.CheckBox1.Checked)
        f.CheckBox1.Checked = True
        Assert.False(f.CheckBox2.Checked)
        f.Button12.PerformClick()
        Assert.True(f.Panel3.Visible)
        Assert.False(f.Button12.Enabled)

        Raise(f.CheckBox6, "OnClick")
        Assert.Equal(Today.AddDays(30), f.DateTimePicker1.Value)
        Raise(f.CheckBox5, "OnClick")
        Assert.Equal(Today.AddDays(395), f.DateTimePicker1.Value)
        Assert.False(f.CheckBox6.Checked)
        Raise(f.CheckBox5, "OnClick")
        Assert.Equal(Today, f.DateTimePicker1.Value)
        Raise(f.CheckBox3, "OnClick")
        Raise(f.CheckBox3, "OnClick")
        Assert.Equal(Today, f.DateTimePicker1.Value)
        Raise(f.CheckBox3, "OnClick")
        Assert.Equal(Today.AddDays(1095), f.DateTimePicker1.Value)
        Raise(f.CheckBox4, "OnClick")
        Assert.Equal(Today, f.DateTimePicker1.Value)
        Assert.False(f.CheckBox3.Checked)
        f.DateTimePicker1.Value = Today.AddDays(1095)

        Assert.True(Offline(f))
        f.Button12.PerformClick()
        Assert.True(f.Panel4.Visible)
        Assert.Equal(Today.AddDays(1095), CDate(ReadIni("WDATE")))
        f.DateTimePicker1.Value = Today
        f.Button1.PerformClick()
        Assert.True(f.Panel8.Visible)
        Assert.Equal(Today.AddDays(1095), f.DateTimePicker1.Value)
    End Sub

    <Fact>
    Public Sub WiFiPage_OpensNetworkList_AndMovesOnOnceOnline()
        File.WriteAllText(StandInLog, "")
        Ini("DUL2=dfrgui.exe")
        Dim f = Show()
        f.Button12.PerformClick()
        f.Button12.PerformClick()
        f.CheckBox2.Checked = True
        Assert.True(Offline(f))
        f.Button12.PerformClick()
        Assert.True(f.Panel4.Visible)
        f.Timer5.Enabled = False
        Raise(f.Button52, "OnClick")
        Assert.True(Logged("opened ms-availablenetworks:"))
        Assert.True(f.Timer5.Enabled)
        f.Timer3.Enabled = False
        f.TextBox1.Text = "online"
        Assert.True(PumpUntil(Function() f.Panel9.Visible, 3))
        Assert.True(f.Button12.Enabled)
        f.Dispose()

        ' Windows 7 opens the list through rundll32.
        Const NT As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion"
        Dim build = Registry.GetValue(NT, "CurrentBuild", "")
        Registry.SetValue(NT, "CurrentBuild", "7601")
        f = Show()
        Registry.SetValue(NT, "CurrentBuild", build)
        Raise(f.Button52, "OnClick")
        Assert.True(Logged("ran rundll32.exe van.dll,RunVAN"))
    End Sub

    <Fact>
    Public Sub PrinterButtons_OpenTheSixVendorPages()
        File.WriteAllText(StandInLog, "")
        Dim f = Show()
        For Each b In {f.Button58, f.Button57, f.Button56, f.Button55, f.Button54, f.Button53}
            Raise(b, "OnClick")
        Next
        Assert.True(Logged("opened https://support.hp.com/us-en/drivers/printers", "opened https://epson.com/Support/sl/s",
                           "opened https://www.brother-usa.com/brother-support/driver-downloads",
                           "opened https://www.usa.canon.com/internet/portal/us/home/support/drivers-downloads",
                           "opened https://www.kodak.com/en/consumer/page/support",
                           "opened https://www.dell.com/support/home/en-us?app=drivers&c=us&l=en&~ck=mn"))
    End Sub

    <Fact>
    Public Sub DarkMode_RecoloursAndSavesAtOnce()
        Ini()
        Dim f = Show()
        Assert.Equal("Enable", f.Button3.Text)
        Raise(f.Button3, "OnClick")
        Assert.Equal("ON", ReadIni("DARKMODE"))
        Assert.Equal(Color.FromArgb(32, 32, 32), f.BackColor)
        Assert.Equal(Color.White, f.Label1.ForeColor)
        f.Dispose()

        f = Show()
        Assert.Equal("Disable", f.Button3.Text)
        Assert.Equal(Color.FromArgb(32, 32, 32), f.Panel1.BackColor)
        Raise(f.Button3, "OnClick")
        Assert.Equal("OFF", ReadIni("DARKMODE"))
        Assert.Equal(Color.White, f.Panel1.BackColor)
        Assert.Equal(Color.Black, f.Label1.ForeColor)
    End Sub

    ' Finish and the close prompt start programs from the program folder: the real program is started.
    Private Function StartWizard() As Tuple(Of Process, Long)
        File.WriteAllText(StandInLog, "")
        Dim p = Process.Start(New ProcessStartInfo("mono", "CALTARIX.exe") With {.UseShellExecute = False})
        Dim window = Bash("timeout 15 xdotool search --sync --onlyvisible --name '^Brightline Helpdesk$' | head -1").StandardOutput.ReadToEnd()
        Return Tuple.Create(p, CLng(window))
    End Function

    <Fact>
    Public Sub Finish_SavesDarkModeStartsTheAppsAndCloses()
        Ini("DUL2=dfrgui.exe")
        Using k = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
            k.SetValue("Parks Computers Support", "x")
            k.Flush()
        End Using
        Try
            Dim wizard = StartWizard()
            Bash("click Next; click Next; click No
                  for i in $(seq 20); do click Next; xdotool search --onlyvisible --name '^WiFi Setup$' && break; sleep 0.3; done
                  click Next; click Next; click Finish").WaitForExit(30000)
            Assert.True(wizard.Item1.WaitForExit(10000))
        Finally
            Using k = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
                k.DeleteValue("Parks Computers Support")
                k.Flush()
            End Using
        End Try
        Assert.True(Logged("started IXRORIO_RAA_1.exe", "started Parks Computers Support.exe"))
        Assert.Equal("OFF", ReadIni("DARKMODE"))
    End Sub

    <Fact>
    Public Sub ClosingEarly_Yes_StartsTheMainApp()
        Ini("DUL2=dfrgui.exe")
        Dim wizard = StartWizard()
        CloseWindow(wizard.Item2)
        Bash("click Yes").WaitForExit(15000)
        Assert.True(wizard.Item1.WaitForExit(10000))
        Assert.True(Logged("started Parks Computers Support.exe"))
        Assert.DoesNotContain("IXRORIO_RAA_1", File.ReadAllText(StandInLog))
    End Sub

    <Fact>
    Public Sub ClosesSilently_WhenSetupRuns()
        Using setup = Process.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SetupIXRORIO"))
            Dim f = Show()
            Dim prompt = Bash("sleep 4; w=$(xdotool search --onlyvisible --name '^No$' | head -1); [ -n ""$w"" ] && xdotool mousemove --window $w 5 5 click 1 && echo prompted")
            Assert.True(PumpUntil(Function() f.IsDisposed, 3))
            Assert.Equal("", prompt.StandardOutput.ReadToEnd())
            setup.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub Load_RefreshesTheDataFile_PassingOverAnUnreachableServer()
        Dim data = Path.Combine(Folder, "IXRORIOData.ini")
        File.WriteAllText(data, "[OLD]")
        Dim f = Show()
        Assert.True(f.Panel1.Visible)
        Assert.False(File.Exists(data))
    End Sub

    <Fact>
    Public Sub Online_LoadReplacesTheDataFileWithTheServedOne_AndNextReachesTheOnlinePage()
        Dim data = Path.Combine(Folder, "IXRORIOData.ini")
        File.WriteAllText(data, "[OLD]")
        File.Delete(ConfigIni)
        Dim server = DownloadServer()
        Try
            Dim f = Show()
            Assert.Equal(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../003_MiroTro/src/IXRORIOData.ini")), File.ReadAllText(data))
            Assert.True(PumpUntil(Function() f.TextBox1.Text = "online", 5))
            f.Button12.PerformClick()
            f.Button12.PerformClick()
            Assert.True(f.Panel2.Visible)
            f.CheckBox2.Checked = True
            f.Button12.PerformClick()
            Assert.True(f.Panel9.Visible)
        Finally
            server.Kill()
        End Try
    End Sub
End Class
