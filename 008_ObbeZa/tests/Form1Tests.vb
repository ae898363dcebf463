Imports System.IO
Imports ObbeZa

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    ReadOnly RunDir As String = Environment.GetEnvironmentVariable("RUN_DIR")
    ReadOnly ConfigIni As String = Path.Combine(RunDir, "ProgramData/Northwind Tech/IXRORIO/IXRORIOConfig.ini")
    ReadOnly PolicyFile As String = Path.Combine(RunDir, "bcdedit/bootmenupolicy")
    ReadOnly StandInLog As String = Environment.GetEnvironmentVariable("STANDIN_LOG")
    Dim BoxCaption As String

    ' Form1 with bcdedit's store holding the given policy ("" = not set).
    Private Function Open(policy As String) As Form1
        Directory.CreateDirectory(Path.GetDirectoryName(PolicyFile))
        File.WriteAllText(PolicyFile, policy)
        File.WriteAllText(StandInLog, "")
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    ' Closes the next modal box (MessageBox), noting its caption.
    Private Sub Answer()
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(b) b.Modal)
                               If box IsNot Nothing Then t.Dispose() : BoxCaption = box.Text : box.DialogResult = DialogResult.OK
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub Theme_FollowsDarkModeAtLoadAndLive()
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=ON" & vbCrLf)
        Dim f = Open("Standard")
        Assert.Equal({Color.FromArgb(50, 50, 50), Color.FromArgb(43, 43, 43)}, {f.BackColor, f.Label3.BackColor})
        Assert.Equal(FlatStyle.Flat, f.Button1.FlatStyle)
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=OFF" & vbCrLf)
        Assert.True(PumpUntil(Function() f.BackColor = Color.White, 3))
        Assert.Equal(SystemColors.Control, f.Label3.BackColor)
        Assert.Equal(FlatStyle.System, f.Button1.FlatStyle)
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "DARKMODE=ON" & vbCrLf)
        Assert.True(PumpUntil(Function() f.BackColor = Color.FromArgb(50, 50, 50), 3))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Status_ShowsPolicy_NotFound_OrBcdeditError()
        Dim f = Open("Legacy")
        Assert.Equal({"Current Status: Legacy", "Legacy"}, {f.Label3.Text, f.TextBox1.Text})
        Assert.Contains("ran bcdedit.exe /enum {default}", File.ReadAllText(StandInLog))
        f.Dispose()
        f = Open("")
        Assert.Equal("Current Status: Boot menu policy status not found.", f.Label3.Text)
        f.Dispose()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", "/usr/bin:/bin")
        Try
            f = Open("Legacy")
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        Assert.StartsWith("Current Status: Error executing bcdedit: ", f.Label3.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ChangePolicy_FlipsThroughCmd_NextStartShowsIt()
        For Each change In {({"Standard", "Legacy"}), ({"Legacy", "Standard"})}
            Dim f = Open(change(0))
            f.Button1.PerformClick()
            Assert.Equal("Status Changed to: " & change(1), f.Label3.Text)
            Assert.True(PumpUntil(Function() File.ReadAllText(PolicyFile).Trim() = change(1), 5))
            Assert.Contains("ran cmd.exe /c bcdedit /set {default} bootmenupolicy " & change(1), File.ReadAllText(StandInLog))
            f.Dispose()
            f = Open(change(1))
            Assert.Equal("Current Status: " & change(1), f.Label3.Text)
            f.Dispose()
        Next

        Dim notFound = Open("")
        Answer()
        notFound.Button1.PerformClick()
        Assert.Equal("Contoso Tech Help", BoxCaption)
        Assert.DoesNotContain("cmd.exe", File.ReadAllText(StandInLog))
        Assert.Equal("Current Status: Boot menu policy status not found.", notFound.Label3.Text)
        notFound.Dispose()
    End Sub

    <Fact>
    Public Sub Close_StartsTheCallerBack()
        ' As a user starts it, from its program folder (the test's own folder holds the stand-ins).
        Dim f = Open("Standard")
        f.Close()
        Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Contains("started Contoso Tech Help.exe"), 5))
        Using braravo = Process.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BraraVo"))
            f = Open("Standard")
            f.Close()
            Assert.True(PumpUntil(Function() File.ReadAllText(StandInLog).Contains("started BraraVo.exe"), 5))
            braravo.Kill()
        End Using
        Assert.DoesNotContain("Contoso Tech Help.exe", File.ReadAllText(StandInLog))
    End Sub
End Class
