Imports System.IO
Imports BraraVo
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Friend Shared ReadOnly RunDir As String = Environment.GetEnvironmentVariable("RUN_DIR")
    Friend Shared ReadOnly ConfigIni As String = Path.Combine(RunDir, "ProgramData/Northwind Tech/IXRORIO/IXRORIOConfig.ini")
    Friend Shared ReadOnly StandInLog As String = Environment.GetEnvironmentVariable("STANDIN_LOG")
    Friend Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    ' The stand-ins write their line when they have started: wait for it.
    Friend Shared Function Logged(text As String) As Boolean
        Return PumpUntil(Function() File.ReadAllText(StandInLog).Contains(text), 5)
    End Function

    ' Clicks b and answers each message box it shows with the next of answers; returns how many it showed.
    Friend Shared Function Click(b As Control, ParamArray answers() As DialogResult) As Integer
        Dim shown = 0
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   box.DialogResult = answers(shown)
                                   shown += 1
                               Next
                           End Sub
        t.Start()
        If TypeOf b Is Button Then
            DirectCast(b, Button).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        End If
        t.Dispose()
        Return shown
    End Function

    Friend Shared Function Open() As Form1
        Dim f As New Form1()
        f.Timer1.Enabled = False ' the SetupIXRORIO watch has a test of its own
        f.Show()
        Return f
    End Function

    Private Shared Function Xdo(args As String) As String
        Using p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    <Fact>
    Public Sub MenuTabs_ShowTheirPanel()
        Dim f = Open()
        Dim tabs = {f.Label14, f.Label3, f.Label4, f.Label5, f.Label2}
        Dim panels = {f.Panel4, f.Panel5, f.Panel6, f.Panel7, f.Panel3}
        For i = 0 To 4
            Click(tabs(i))
            For j = 0 To 4
                Assert.Equal(i = j, panels(j).Visible)
            Next
        Next
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ToolButtons_OpenAppletsSettingsAndTools()
        Dim f = Open()
        For Each b In {f.Button7, f.Button16, f.Button27, f.Button48}
            Assert.Equal(0, Click(b))
        Next
        Click(f.Label14)
        Click(f.Button17)
        Click(f.Label3)
        ' A Home edition has no gpedit.msc: the same message as the Group Policy Editor button.
        Dim gpedit = Path.Combine(RunDir, "path/gpedit.msc")
        Dim standIn = Path.Combine(RunDir, "gpedit.msc")
        File.Move(gpedit, standIn)
        Try
            Assert.Equal(1, Click(f.Button59, DialogResult.OK))
        Finally
            File.Move(standIn, gpedit)
        End Try
        Click(f.Button59)
        f.Dispose()
        For Each line In {"ran control.exe /name Microsoft.NetworkAndSharingCenter", "opened ms-settings:appsfeatures",
                          "opened ms-settings:defaultapps", "ran eventvwr.exe", "ran control appwiz.cpl", "ran gpedit.msc"}
            Assert.True(Logged(line), line)
        Next
    End Sub

    <Fact>
    Public Sub MailApplet_FoundSavedAndOpened()
        Dim cpl = Path.Combine(RunDir, "Program Files/Office/root/MLCFG32.CPL")
        Directory.CreateDirectory(Path.GetDirectoryName(cpl))
        File.WriteAllText(cpl, "")
        File.Delete(ConfigIni)
        Dim f = Open()
        Assert.True(f.Timer14.Enabled)
        f.DirSearch29(Path.Combine(RunDir, "Program Files"))
        Assert.Equal("control """ & cpl & """", f.TextBox1.Text)
        f.Dispose()
        Assert.Contains("CONTROLPANELMAILDETECT=control """ & cpl & """", File.ReadAllText(ConfigIni))

        Dim saved = Open()
        Assert.False(saved.Timer14.Enabled)
        Click(saved.Label14)
        Assert.True(saved.Button37.Visible)
        Click(saved.Button37)
        saved.Dispose()
        Assert.True(Logged("ran control " & cpl))
    End Sub

    <Fact>
    Public Sub ElevatedCommands_RunThroughCmdAndTools()
        Dim f = Open()
        Assert.Equal(0, Click(f.Button52))
        Click(f.Label5)
        Assert.Equal(0, Click(f.Button1))
        Assert.Equal(1, Click(f.Button3, DialogResult.OK))
        Assert.Equal(1, Click(f.Button6, DialogResult.Yes))
        Assert.Equal(1, Click(f.Button31, DialogResult.OK))
        Assert.True(Directory.Exists(Path.Combine(RunDir, "home/Desktop/Driver_Backup")))
        f.Dispose()
        For Each line In {"ran printui.exe /s /t2", "ran defrag C: /l", "ran winsat.exe formal", "ran dfrgui.exe",
                          "ran cmd.exe /k chkdsk /f", "ran Shutdown -r -t 00", "ran Dism.exe /online /export-driver /destination:"}
            Assert.True(Logged(line), line)
        Next
    End Sub

    <Fact>
    Public Sub PowerPlanPanel_OpensOnTopAndItsXCloses()
        Dim f = Open()
        Click(f.Label5)
        Click(f.Button36)
        Assert.Same(f.Panel1, f.GetChildAtPoint(f.Panel1.Location + New Size(f.Label291.Location)))
        Assert.False(f.Button26.Enabled)
        Click(f.Button120)
        Click(f.Button121)
        Click(f.Button126)
        Assert.Equal("powercfg.exe -restoredefaultschemes", Clipboard.GetText())
        Click(f.Label291)
        Assert.False(f.Panel1.Visible)
        Assert.True(f.Button26.Enabled)
        f.Dispose()
        Assert.True(Logged("ran powercfg.exe -duplicatescheme e9a42b02-d5df-448d-aa00-03f14749eb61"))
        Assert.True(Logged("ran control powercfg.cpl"))
    End Sub

    <Fact>
    Public Sub System32Tools_StartByTheirWindowsPaths()
        File.WriteAllText(StandInLog, "")
        Dim f = Open()
        Click(f.Label2)
        Assert.Equal(0, Click(f.Button51)) ' Task Manager
        Click(f.Label14)
        Assert.Equal(0, Click(f.Button45)) ' Component Services
        Assert.Equal(0, Click(f.Button47)) ' Group Policy Editor
        Click(f.Label5)
        Assert.Equal(0, Click(f.Button60)) ' Repair Microsoft Store
        f.Dispose()
        For Each line In {"ran Taskmgr.exe", "ran comexp.msc", "ran gpedit.msc", "ran cmd.exe /c WSReset", "ran WSReset.exe"}
            Assert.True(Logged(line), line)
        Next
    End Sub

    <Fact>
    Public Sub PasswordButtons_StartSelviNixFromCommonAppData()
        ' Its Windows path runs the run's SelviNix.exe (make run: a starter of 006's program; here a stand-in).
        File.Copy(Path.Combine(Folder, "IXRORIO_RAA_2.exe"), Path.Combine(RunDir, "path/SelviNix.exe"), True)
        Dim f = Open()
        Click(f.Label2)
        Assert.Equal(1, Click(f.Button53, DialogResult.OK))
        Assert.Equal(1, Click(f.Button54, DialogResult.OK))
        f.Dispose()
        Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Split(vbLf).Count(Function(l) l = "started SelviNix.exe") = 2, 5))
    End Sub

    <Fact>
    Public Sub RebootButtons_AskThenRunShutdownStandIn()
        File.WriteAllText(StandInLog, "")
        Dim f = Open()
        Assert.Equal(1, Click(f.Button62, DialogResult.No))
        Assert.Equal(1, Click(f.Button61, DialogResult.Yes))
        f.Dispose()
        Assert.True(Logged("ran shutdown -r /fw -t 00"))
        Assert.DoesNotContain("/o", File.ReadAllText(StandInLog))
    End Sub

    <Fact>
    Public Sub Downloads_WaitForTheOnlineCheck()
        Dim f = Open()
        Assert.Equal("offonline", f.Label1.Text)
        Click(f.Label4)
        Assert.Equal(1, Click(f.Button32, DialogResult.OK))
        Assert.False(f.Timer7.Enabled)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Downloads_Online_AutorunsRunsAndCrystalDiskInfoArrives()
        Dim server = DownloadServer()
        Dim f = Open()
        Assert.Equal("online", f.Label1.Text)
        Click(f.Label4)
        ' Offline again before the next online check: the download fails and the button can be used again.
        server.Kill()
        Assert.True(PumpUntil(Function() Not File.ReadAllText(Path.Combine(RunDir, "hosts")).Contains("live.sysinternals.com"), 5))
        Assert.Equal(0, Click(f.Button32))
        Assert.Equal("Downloading", f.Button32.Text)
        Assert.True(PumpUntil(Function() f.Button32.Text = "Autoruns", 10))
        server = DownloadServer()
        Try
            Assert.True(PumpUntil(Function() f.Label1.Text = "online", 12))
            Assert.Equal(0, Click(f.Button32))
            Assert.Equal("Downloading", f.Button32.Text)
            Assert.True(Logged("installed autoruns.exe"))
            Assert.True(File.Exists(Path.Combine(RunDir, "home/Desktop/Northwind Downloads/autoruns.exe")))
            Assert.Equal("Autoruns", f.Button32.Text)
            ' Button55 is never shown (Visible False in the designer): its click handler.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Button55, {EventArgs.Empty})
            Assert.True(PumpUntil(Function() f.Button55.Text = "CrystalDiskInfo", 10))
            Assert.True(File.Exists(Path.Combine(RunDir, "home/Desktop/Example Downloads/CrystalDiskInfo.zip")))
            f.Dispose()
        Finally
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub PasswordExpiryAndLockScreen_AskThenRunThroughCmd()
        Dim f = Open()
        Click(f.Label3)
        Assert.Equal(3, Click(f.Button57, DialogResult.Yes, DialogResult.OK, DialogResult.Yes))
        Assert.Equal(2, Click(f.Button58, DialogResult.No, DialogResult.Yes))
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Policies\Microsoft\Windows\Personalization").SetValue("NoLockScreen", 1, RegistryValueKind.DWord)
        Assert.True(PumpUntil(Function() f.Button63.Text = "Enable Lock Screen", 3))
        Registry.LocalMachine.DeleteSubKey("SOFTWARE\Policies\Microsoft\Windows\Personalization")
        Assert.True(PumpUntil(Function() f.Button63.Text = "Disable Lock Screen", 3))
        f.Dispose()
        For Each line In {"ran wmic UserAccount where Name=" & Environment.UserName & " Set PasswordExpires=false", "ran netplwiz",
                          "Personalization /v NoLockScreen /t REG_DWORD /d 0 /f"}
            Assert.True(Logged(line), line)
        Next
    End Sub

    <Fact>
    Public Sub Advanced_AdminRequestOpensSettingsTabAndAdvancedPage()
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "IXRORIO_ADMIN=1" & vbCrLf)
        Dim f = Open()
        Assert.True(f.Panel5.Visible)
        Assert.Contains("IXRORIO_ADMIN=0", File.ReadAllText(ConfigIni))
        Click(f.Button64) ' root is an administrator: the Advanced page opens
        Assert.True(Global.BraraVo.My.MyProject.Forms.Form2.Visible)
        Global.BraraVo.My.MyProject.Forms.Form2.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub BootMenu_StartsObbeZaByName()
        Dim cwd = Path.Combine(RunDir, "cwd")
        Directory.CreateDirectory(cwd)
        File.Delete(Path.Combine(cwd, "ObbeZa.exe"))
        Dim before = Environment.CurrentDirectory
        Environment.CurrentDirectory = cwd
        Dim f = Open()
        Click(f.Label3)
        ' Not found from this folder: the window comes back rather than a second copy starting.
        Click(f.Button65)
        Assert.Equal(FormWindowState.Normal, f.WindowState)
        File.Copy(Path.Combine(Folder, "IXRORIO_RAA_2.exe"), Path.Combine(cwd, "ObbeZa.exe"), True)
        Click(f.Button65)
        Environment.CurrentDirectory = before
        f.Dispose()
        Assert.True(Logged("started ObbeZa.exe"))
    End Sub

    <Fact>
    Public Sub CreateShortcut_WritesDesktopShortcutToBraraVo()
        Dim f = Open()
        Click(f.Button50)
        f.Dispose()
        Dim shortcut = File.ReadAllText(Path.Combine(RunDir, "home/Desktop/Example Tools.lnk"))
        Assert.Contains("BraraVo.exe", shortcut)
        Assert.Contains("Example Helpdesk | Tools", shortcut)
    End Sub

    <Fact>
    Public Sub Theme_FollowsDarkModeEverySecondOnBothForms()
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=ON" & vbCrLf)
        Dim f = Open()
        Dim advanced = Global.BraraVo.My.MyProject.Forms.Form2
        Assert.Equal(Color.FromArgb(32, 32, 32), f.BackColor)
        Assert.Equal(Color.FromArgb(32, 32, 32), advanced.BackColor)
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=OFF" & vbCrLf)
        Assert.True(PumpUntil(Function() f.BackColor = Color.White AndAlso advanced.BackColor = Color.White, 3))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ClosesWhenSetupRuns()
        Using setup = Process.Start(Path.Combine(Folder, "SetupIXRORIO"))
            Dim f As New Form1()
            f.Show()
            Assert.True(PumpUntil(Function() f.IsDisposed, 5))
            setup.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub RealProgram_Win11BypassThenSfcRepairHandsOverToMainApp()
        ' Started as a user starts it, so that Application.StartupPath is the program folder; driven with xdotool.
        File.WriteAllText(StandInLog, "")
        File.Delete(ConfigIni)
        Dim downloads = Path.Combine(RunDir, "home/Desktop/Northwind Downloads")
        Directory.CreateDirectory(downloads)
        Dim windows = "search --maxdepth 1 --onlyvisible --name ""Parks Tools"""
        Dim others = Xdo(windows).Split(CChar(vbLf))
        Using program = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, "BraraVo.exe") & """") With {.WorkingDirectory = Folder, .UseShellExecute = False})
            Dim w = ""
            Assert.True(PumpUntil(Function()
                                      w = Xdo(windows).Split(CChar(vbLf)).FirstOrDefault(Function(x) x <> "" AndAlso Not others.Contains(x))
                                      Return w IsNot Nothing
                                  End Function, 15))
            Xdo("windowraise " & w)
            Xdo("mousemove --window " & w & " 87 193 click 1") ' Repairs
            Xdo("mousemove --window " & w & " 597 208 click 1") ' Windows 11 Bypass
            Assert.True(Logged("started IXRORIO_RAA_2.exe"))
            Process.Start(Path.Combine(Folder, "Northwind Tech Desk.exe")).Dispose() ' the main app runs
            Assert.True(Logged("started Northwind Tech Desk.exe"))
            Xdo("mousemove --window " & w & " 456 120 click 1") ' System File Checker
            Assert.True(program.WaitForExit(15000))
        End Using
        Assert.True(Logged("started Contoso Tech Desk.exe"))
        Assert.Contains("WINDOWSSFCREPAIRREBOOT=1", File.ReadAllText(ConfigIni))
        Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Split(vbLf).Count(Function(l) l = "started Northwind Tech Desk.exe") = 2, 3))
        Assert.False(Directory.Exists(downloads))
    End Sub
End Class
