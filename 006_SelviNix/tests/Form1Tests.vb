Imports System.IO
Imports SelviNix

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Const Generator As String = "https://1password.com/password-generator/"
    ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    Private Shared Sub Pump(seconds As Double)
        Dim stopAt = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Shared Function ShowBrowser(Optional timer As Boolean = False) As Form1
        Dim f As New Form1()
        f.Timer1.Enabled = timer
        f.Show()
        Return f
    End Function

    Private Function StartProgram() As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, "SelviNix.exe") & """") With {.WorkingDirectory = Folder, .UseShellExecute = False})
    End Function

    <Fact>
    Public Sub Start_ShowsWindow_SecondStartExits()
        Using first = StartProgram()
            Try
                Assert.False(first.WaitForExit(4000))
                Using second = StartProgram()
                    Assert.True(second.WaitForExit(15000))
                    Assert.Equal(0, second.ExitCode)
                End Using
                Assert.False(first.HasExited)
            Finally
                first.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AfterOneSecond_OpensGeneratorOnce_WithHint()
        Dim hints As New List(Of String)
        ' Closes each message box the form shows and keeps its text.
        Dim closer As New Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(o) Not TypeOf o Is Form1).ToList()
                                        hints.Add(box.Text & ": " & box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Dim f = ShowBrowser(True)
        Assert.NotNull(f.WebView21.CoreWebView2)
        Assert.NotEqual(Generator, f.WebView21.CoreWebView2.Source)
        Pump(3)
        closer.Stop()
        Assert.Equal(Generator, f.WebView21.CoreWebView2.Source)
        Assert.Equal({"Northwind Helpdesk: Scroll down until you see Generated passwords."}, hints)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Menu_OpensTesterAndCreatorPages()
        Dim f = ShowBrowser()
        f.PasswordTesterToolStripMenuItem.PerformClick()
        Assert.Equal("https://www.grc.com/haystack.htm", f.WebView21.CoreWebView2.Source)
        Assert.Equal("https://www.grc.com/haystack.htm", f.Label2.Text)
        f.PasswordCreatorToolStripMenuItem.PerformClick()
        Assert.Equal(Generator, f.WebView21.CoreWebView2.Source)
        Assert.Equal("https://1password.com/password-generator", f.Label2.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Close_StartsBraraVoBack_WhenItRuns()
        ' Its C:\Program Files path runs the run's BraraVo.exe (make run: a starter of 009's program; here a stand-in).
        File.Copy(Path.Combine(Folder, "BraraVo"), Path.Combine(Environment.GetEnvironmentVariable("RUN_DIR"), "path/BraraVo.exe"), True)
        Using caller = Process.Start(Path.Combine(Folder, "BraraVo"))
            Dim f = ShowBrowser()
            f.ExitToolStripMenuItem.PerformClick()
            Assert.True(f.IsDisposed)
            caller.Kill()
        End Using
        Pump(1)
        Assert.Contains("started BraraVo.exe", File.ReadAllText(Environment.GetEnvironmentVariable("STANDIN_LOG")))
    End Sub
End Class
