Imports System.IO
Imports JalraRen

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Shared ReadOnly Folder As String = Path.Combine(Environment.GetEnvironmentVariable("RUN_DIR"), "ProgramData/Northwind Tech/IXRORIO")
    Shared ReadOnly ConfigIni As String = Path.Combine(Folder, "IXRORIOConfig.ini")
    Shared ReadOnly LogIni As String = Path.Combine(Folder, "IXRORIOLog.ini")

    Declare Function WritePrivateProfileStringA Lib "libkernel32ini.so" (section As String, key As String, value As String, file As String) As Integer

    Private Shared Function Ini(key As String, Optional file As String = Nothing) As String
        Dim m = Text.RegularExpressions.Regex.Match(IO.File.ReadAllText(If(file, ConfigIni)), "(?m)^" & key & "=(.*?)\r?$")
        Return If(m.Success, m.Groups(1).Value, Nothing)
    End Function

    Private Shared Sub SetIni(key As String, value As String)
        WritePrivateProfileStringA("MAIN", key, value, ConfigIni)
    End Sub

    ' A counter state after a clean close, then Form1 as the program starts it.
    Private Shared Function Open(ParamArray values As String()) As Form1
        File.WriteAllText(ConfigIni, "[MAIN]" & vbCrLf & "PCSUPTIME1ST=1" & vbCrLf & "CLOSEWITHOUTCRASH=1" & vbCrLf & String.Join(vbCrLf, values) & vbCrLf)
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    ' Answers the next modal box (MsgBox) with the given result.
    Private Shared Sub Answer(result As DialogResult)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(b) b.Modal)
                               If box IsNot Nothing Then t.Dispose() : box.DialogResult = result
                           End Sub
        t.Start()
    End Sub

    Private Shared Sub Raise(name As String, target As Control)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    <Fact>
    Public Sub Uptime_CarriesAtLimits_WritesEachChange()
        Dim f = Open("HOWMANTBOOTSEC=59", "HOWMANTBOOTMIN=59", "HOWMANTBOOTHR=23", "HOWMANTBOOTDAY=4")
        Assert.True(PumpUntil(Function() f.Label1.Text = "5", 3))
        Assert.Equal({"0", "0", "0", "5"}, {Ini("HOWMANTBOOTSEC"), Ini("HOWMANTBOOTMIN"), Ini("HOWMANTBOOTHR"), Ini("HOWMANTBOOTDAY")})
        Assert.True(PumpUntil(Function() f.Label4.Text = "1", 3))
        Assert.Equal({"1", "0"}, {Ini("HOWMANTBOOTSEC"), Ini("HOWMANTBOOTMIN")})
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Starts_CountFirstRunStartsAndUncleanExits()
        File.Delete(ConfigIni)
        File.Delete(LogIni)
        Dim f As New Form1()
        f.Show()
        Assert.Equal({"1", Now.ToString("MM/dd/yyyy"), "0", "0", "0"}, {Ini("PCSUPTIME1ST"), Ini("PCSUPTIMEDATE"), Ini("HOWMANTBOOT"), Ini("HOWMANYCRASH"), Ini("CLOSEWITHOUTCRASH")})
        Assert.False(File.Exists(LogIni))
        f.Dispose() ' ends without closing, as a killed process does

        f = New Form1()
        f.Show()
        Assert.Equal({"1", "1"}, {Ini("HOWMANTBOOT"), Ini("HOWMANYCRASH")})
        Assert.EndsWith(Now.ToString("dddd, MMMM dd yyyy"), Ini("Problem1", LogIni))
        f.Close()
        Assert.Equal("1", Ini("CLOSEWITHOUTCRASH"))

        SetIni("HOWMANTBOOT", "999")
        f = New Form1()
        f.Show()
        Assert.Equal({"1,000", "1", "0"}, {Ini("HOWMANTBOOT"), Ini("HOWMANYCRASH"), Ini("CLOSEWITHOUTCRASH")})
        Assert.Null(Ini("Problem2", LogIni))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub IniCommands_ShowResetClose_AndClosesForSetup()
        Dim f = Open("HOWMANTBOOT=7", "HOWMANTBOOTSEC=5", "HOWMANYCRASH=2")
        f.Timer1.Enabled = False
        Assert.Equal(0, f.Opacity)
        SetIni("PCSUPTIMESIZE", "1")
        Assert.True(PumpUntil(Function() f.Opacity = 1, 3))
        Assert.True(f.TopMost)
        Assert.Equal("", Ini("PCSUPTIMESIZE"))

        SetIni("PCSUPTIMESIZE", "3")
        Assert.True(PumpUntil(Function() Ini("PCSUPTIMESIZE") = "", 3))
        Assert.Equal({"0", "0", "0", ""}, {Ini("HOWMANTBOOT"), Ini("HOWMANTBOOTSEC"), Ini("HOWMANYCRASH"), Ini("PCSUPTIME1ST")})

        SetIni("PCSUPTIMESIZE", "2")
        Assert.True(PumpUntil(Function() f.IsDisposed, 3))
        Assert.Equal("1", Ini("CLOSEWITHOUTCRASH"))

        Using setup = Process.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SetupIXRORIO"))
            f = Open()
            Assert.True(PumpUntil(Function() f.IsDisposed, 3))
            setup.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub Buttons_MinimizeCloseQuestionAndClear()
        Dim f = Open("HOWMANTBOOT=7", "HOWMANTBOOTSEC=5", "HOWMANTBOOTDAY=3", "HOWMANYCRASH=2")
        f.Timer2.Enabled = False
        f.Opacity = 1
        SetIni("PCSUPTIMESIZE", "1")
        f.Button1.PerformClick()
        Assert.Equal({0.0, False, ""}, {f.Opacity, f.TopMost, Ini("PCSUPTIMESIZE")})

        f.Button3.PerformClick()
        Assert.Equal({"0", "0", "0", "0", "1"}, {Ini("HOWMANTBOOT"), Ini("HOWMANTBOOTSEC"), Ini("HOWMANTBOOTDAY"), Ini("HOWMANYCRASH"), Ini("PCSUPTIME1ST")})
        Assert.True(f.Timer1.Enabled AndAlso f.Timer2.Enabled)

        f.Opacity = 1
        Answer(DialogResult.Yes)
        f.Button2.PerformClick()
        Assert.Equal({False, 0.0}, {f.IsDisposed, f.Opacity})
        Answer(DialogResult.No)
        f.Button2.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal("1", Ini("CLOSEWITHOUTCRASH"))
    End Sub

    <Fact>
    Public Sub Header_DragsTheWindow()
        Dim f = Open()
        Dim start = f.Location
        Cursor.Position = New Point(f.Left + 20, f.Top + 5)
        Raise("OnMouseDown", f.Label20)
        Cursor.Position = New Point(f.Left + 70, f.Top + 35)
        Raise("OnMouseMove", f.Label20)
        Assert.Equal(New Point(start.X + 50, start.Y + 30), f.Location)
        Raise("OnMouseUp", f.Label20)
        Cursor.Position = New Point(f.Left + 100, f.Top + 100)
        Raise("OnMouseMove", f.Label20)
        Assert.Equal(New Point(start.X + 50, start.Y + 30), f.Location)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Theme_FollowsDarkModeAtLoadAndLive()
        Dim f = Open("DARKMODE=ON")
        Assert.Equal({Color.FromArgb(32, 32, 32), Color.FromArgb(43, 43, 43)}, {f.BackColor, f.Label1.BackColor})
        Assert.Equal(FlatStyle.Flat, f.Button1.FlatStyle)
        SetIni("DARKMODE", "OFF")
        Assert.True(PumpUntil(Function() f.BackColor = SystemColors.Control, 3))
        Assert.Equal({Color.FromArgb(43, 87, 154), Color.White}, {f.Label10.BackColor, f.Label1.BackColor})
        SetIni("DARKMODE", "ON")
        Assert.True(PumpUntil(Function() f.BackColor = Color.FromArgb(32, 32, 32), 3))
        f.Dispose()
    End Sub
End Class
