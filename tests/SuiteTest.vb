' Shared by the VB parts' test projects (each compiles this file in): how a test drives a form
' under Xvfb, which has no window manager.
Friend Module SuiteTest
    ' Pumps the form's messages (timers included) until done() holds or the time is up.
    Friend Function PumpUntil(done As Func(Of Boolean), seconds As Double) As Boolean
        Dim stopAt = DateTime.Now.AddSeconds(seconds)
        While Not done() AndAlso DateTime.Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return done()
    End Function

    ' The stand-in web server of the parts' host names (stubs/download-server.py) for this run; the names
    ' resolve while it runs, so the test goes online until it kills the server.
    Friend Function DownloadServer() As Process
        Dim script = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/download-server.py")
        Dim server = Process.Start(New ProcessStartInfo("python3", """" & script & """ """ & Environment.GetEnvironmentVariable("RUN_DIR") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Xunit.Assert.StartsWith("serving ", server.StandardOutput.ReadLine())
        Return server
    End Function

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (d As IntPtr, name As String, onlyIfExists As Integer) As IntPtr
    Private Declare Function XSendEvent Lib "libX11.so.6" (d As IntPtr, w As IntPtr, propagate As Integer, mask As IntPtr, ev As Long()) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (d As IntPtr) As Integer

    ' The window manager's close (WM_DELETE_WINDOW) for a window of another program.
    Friend Sub CloseWindow(window As Long)
        Dim d = XOpenDisplay(IntPtr.Zero)
        Dim ev(23) As Long
        ev(0) = 33 : ev(3) = d.ToInt64() : ev(4) = window : ev(5) = XInternAtom(d, "WM_PROTOCOLS", 0).ToInt64() : ev(6) = 32
        ev(7) = XInternAtom(d, "WM_DELETE_WINDOW", 0).ToInt64()
        XSendEvent(d, New IntPtr(window), 0, IntPtr.Zero, ev)
        XCloseDisplay(d)
    End Sub
End Module
