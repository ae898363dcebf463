Imports System.IO
Imports IXRORIO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    ReadOnly ConfigIni As String = Path.Combine(Environment.GetEnvironmentVariable("RUN_DIR"), "ProgramData/Northwind Tech/IXRORIO/IXRORIOConfig.ini")
    ReadOnly StandInLog As String = Environment.GetEnvironmentVariable("STANDIN_LOG")

    Private Function ShowSplash(Optional launch As Boolean = True) As Form1
        Dim f As New Form1()
        f.Timer1.Enabled = launch
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub Theme_FollowsDarkModeInSharedIni()
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=ON" & vbCrLf)
        Dim dark = ShowSplash(False)
        Assert.Equal(Color.FromArgb(43, 43, 43), dark.BackColor)
        Assert.Equal(Color.FromArgb(43, 43, 43), dark.Label1.BackColor)
        Assert.Equal(Color.White, dark.Label1.ForeColor)
        dark.Dispose()

        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=OFF" & vbCrLf)
        Dim light = ShowSplash(False)
        Assert.Equal(Color.FromArgb(43, 87, 154), light.BackColor)
        Assert.Equal(Color.FromArgb(43, 87, 154), light.PictureBox1.BackColor)
        light.Dispose()

        File.Delete(ConfigIni)
        Dim missing = ShowSplash(False)
        Assert.Equal(Color.FromArgb(43, 87, 154), missing.BackColor)
        missing.Dispose()
    End Sub

    <Fact>
    Public Sub AfterOneSecond_StartsMainAppAndCloses()
        ' Started as a user starts it: Application.StartupPath is then the program folder.
        File.WriteAllText(StandInLog, "")
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Using program = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(folder, "IXRORIO.exe") & """") With {.WorkingDirectory = folder, .UseShellExecute = False})
            Assert.True(program.WaitForExit(15000))
        End Using
        Threading.Thread.Sleep(300)
        Assert.Contains("started Brightwater Tech Assist.exe", File.ReadAllText(StandInLog))
    End Sub

    <Fact>
    Public Sub ClosesWithoutLaunch_WhenSetupRuns()
        File.WriteAllText(StandInLog, "")
        Using setup = Process.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SetupIXRORIO"))
            Dim f = ShowSplash(False)
            Assert.True(PumpUntil(Function() f.IsDisposed, 5))
            setup.Kill()
        End Using
        Threading.Thread.Sleep(300)
        Assert.DoesNotContain("Brightwater Tech Assist.exe", File.ReadAllText(StandInLog))
    End Sub

    <Fact>
    Public Sub XLabel_Closes()
        Dim f = ShowSplash(False)
        f.Timer2.Enabled = False
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Label2, {EventArgs.Empty})
        Assert.True(f.IsDisposed)
    End Sub
End Class
