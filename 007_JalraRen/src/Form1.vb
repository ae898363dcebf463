' Keeps persistent counts of program starts, elapsed seconds, minutes, hours and days, and unclean
' exits, all stored in an INI file under the machine-wide application data folder. Load reads the
' counters into labels, normalizes and formats them, and counts a crash when the previous run
' never reached Closing. It then starts Timer1, which advances seconds and carries into minutes,
' hours and days. Timer2 treats the PCSUPTIMESIZE key as a command written by another process, to
' close, reset or show the form, and it also closes the form while a process named SetupIXRORIO
' runs. Timer3 re-reads DARKMODE and repaints. Closing sets the clean-exit flag that the next Load
' checks.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.Net
Imports System.IO
Imports System.Diagnostics
Imports System.Text
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports Microsoft.Win32
''' <summary>
''' Hidden uptime counter. The labels hold the live state, and each counter label's TextChanged
''' handler writes its value back to IXRORIOConfig.ini at once, so any assignment to Label1-Label5 or
''' Label13 is also a file write. The form starts at opacity 0 and stays out of the taskbar, so it
''' is shown and hidden through Opacity only.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Both string-reading declarations bind the same ANSI entry point, and ReadINI calls the first
    ''' one; the write and int declarations use the ANSI forms as well.
    ''' </summary>
    Private Declare Function GetPrivateProfileStringA Lib "kernel32" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' A 256-character buffer caps the value at 255 characters plus the terminator. A missing key
    ''' or missing file yields the default "None", while a key that is present but empty yields "",
    ''' so callers test for both. The character count the API returns is not used.
    ''' </summary>
    Private Function ReadINI(ByVal Section As String, ByVal Key As String, ByVal File As String) As String
        Dim retVal As New System.Text.StringBuilder(256), Worked As Integer, S As String = "None"
        Worked = GetPrivateProfileStringA(Section, Key, S, retVal, retVal.Capacity, File)

        ReadINI = retVal.ToString
    End Function
    ''' <summary>
    ''' Works depth-first: the files go first, then each subdirectory recursively, then the
    ''' directory itself, because Directory.Delete without the recursive flag throws on a non-empty
    ''' directory. A path that does not exist is a no-op.
    ''' </summary>
    Private Sub DeleteDirectory(ByVal path As String)
        If System.IO.Directory.Exists(path) Then
            'Delete all files from the Directory
            For Each filename As String In System.IO.Directory.GetFiles(path)
                System.IO.File.Delete(filename)
            Next
            'Delete all child Directories
            For Each folder As String In System.IO.Directory.GetDirectories(path)
                DeleteDirectory(folder)
            Next
            'Delete a Directory
            System.IO.Directory.Delete(path)
        End If
    End Sub
    Private strFilename As String
    Private uriSource As System.Uri
    Private fileDestination As String
    Dim downloading As New System.Net.WebClient
    Dim timerID As IntPtr = 0
    Dim downloadSpeed As Integer = 0
    Dim maximumSpeed As Integer = 1
    Dim averageSpeed As Integer = 2
    Dim loopCount As Integer = 0
    Dim byteCount As Integer = 0
    Dim currBytes, prevBytes As Long
    Dim downloadSize As Long = 0
    Dim startTime As Long
    Dim elapsedTime As TimeSpan
    Dim timeLeft As TimeSpan
    Dim timeLeftAverage As Double
    Dim gradientBrush As LinearGradientBrush
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any statement that throws is skipped and Load carries on, so a counter text that cannot
        ' be converted leaves that label unchanged instead of stopping the form.
        On Error Resume Next
        ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        ' All three paths come from the registry's Common AppData shell folder. TextBox2 (the
        ' config file) is the path that every read and write below uses, and TextBox3 (the log
        ' file) receives the problem entries.
        Dim commonAppData As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        TextBox1.Text = commonAppData & "\Northwind Tech\IXRORIO\IXRORIOData.ini"
        Dim commonAppData2 As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        TextBox2.Text = commonAppData2 & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini"
        Dim commonAppData3 As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        TextBox3.Text = commonAppData3 & "\Northwind Tech\IXRORIO\IXRORIOLog.ini"
        ' Each of these assignments already fires the matching TextChanged handler unless the
        ' label already held that text, so a missing key is briefly written back to the file as
        ' "None" before the checks below replace it with "0".
        Label5.Text = ReadINI("MAIN", "HOWMANTBOOT", TextBox2.Text)
        Label4.Text = ReadINI("MAIN", "HOWMANTBOOTSEC", TextBox2.Text)
        Label3.Text = ReadINI("MAIN", "HOWMANTBOOTMIN", TextBox2.Text)
        Label2.Text = ReadINI("MAIN", "HOWMANTBOOTHR", TextBox2.Text)
        Label1.Text = ReadINI("MAIN", "HOWMANTBOOTDAY", TextBox2.Text)
        Label13.Text = ReadINI("MAIN", "HOWMANYCRASH", TextBox2.Text)
        Label14.Text = ReadINI("MAIN", "CLOSEWITHOUTCRASH", TextBox2.Text)
        Label17.Text = ReadINI("MAIN", "PCSUPTIME1ST", TextBox2.Text)
        ' A missing or empty start count becomes 0; otherwise the count goes up by one. The string
        ' plus integer is numeric addition, so "4" + 1 gives 5, and that value is written back
        ' through Label5_TextChanged.
        If Label5.Text = "None" Then
            Label5.Text = "0"
        ElseIf Label5.Text = "" Then
            Label5.Text = "0"
        Else
            ' add 1
            Label5.Text = Label5.Text + 1
        End If
        ' The time parts are only normalized and not incremented, so uptime resumes from the
        ' persisted totals across restarts.
        If Label4.Text = "None" Then
            Label4.Text = "0"
        ElseIf Label4.Text = "" Then
            Label4.Text = "0"
        End If
        If Label3.Text = "None" Then
            Label3.Text = "0"
        ElseIf Label3.Text = "" Then
            Label3.Text = "0"
        End If
        If Label2.Text = "None" Then
            Label2.Text = "0"
        ElseIf Label2.Text = "" Then
            Label2.Text = "0"
        End If
        If Label1.Text = "None" Then
            Label1.Text = "0"
        ElseIf Label1.Text = "" Then
            Label1.Text = "0"
        End If
        If Label13.Text = "None" Then
            Label13.Text = "0"
        End If

        ' PCSUPTIME1ST missing or empty marks a first run. The previous run is treated as clean,
        ' the crash count starts at 0, and the marker and today's date are stored so later starts
        ' skip this branch.
        If Label17.Text = "" Then
            Label14.Text = "1"
            Label13.Text = "0"
            WritePrivateProfileString("MAIN", "PCSUPTIME1ST", 1, TextBox2.Text)
            WritePrivateProfileString("MAIN", "PCSUPTIMEDATE", System.DateTime.Now.ToString("MM/dd/yyyy"), TextBox2.Text)
        ElseIf Label17.Text = "None" Then
            Label14.Text = "1"
            Label13.Text = "0"
            WritePrivateProfileString("MAIN", "PCSUPTIME1ST", 1, TextBox2.Text)
            WritePrivateProfileString("MAIN", "PCSUPTIMEDATE", System.DateTime.Now.ToString("MM/dd/yyyy"), TextBox2.Text)
        End If
        ' Label14 holds CLOSEWITHOUTCRASH, which only Form1_Closing sets to 1. A clean previous
        ' exit resets the flag to 0 here, so if this run ends without Closing, the next Load falls
        ' into the crash branch. In that branch the crash count rises and the log gains a Problem
        ' entry keyed by the new count; for example, a count of 2 becomes 3 and writes Problem3
        ' with a timestamp.
        If Label14.Text = "1" Then
            WritePrivateProfileString("MAIN", "CLOSEWITHOUTCRASH", 0, TextBox2.Text)
        Else
            'Add 1
            Label13.Text = Label13.Text + 1

            WritePrivateProfileString("MAIN", "Problem" + Label13.Text, System.DateTime.Now.ToString("hh:mm tt | dddd, MMMM dd yyyy"), TextBox3.Text)
        End If
        ' Group separators are added for display, for example 1234 becomes "1,234". Because the
        ' assignment changes Label5's text, the formatted string is what the handler writes to the
        ' file.
        Dim selValue As Integer = Label5.Text
        Dim strNumberFormat As String = selValue.ToString("###,###,##0")
        Label5.Text = strNumberFormat
        Dim selValue2 As Integer = Label1.Text
        Dim strNumberFormat2 As String = selValue2.ToString("###,###,##0")
        Label1.Text = strNumberFormat2
        Dim selValue3 As Integer = Label13.Text
        Dim strNumberFormat3 As String = selValue3.ToString("###,###,##0")
        Label13.Text = strNumberFormat3
        ' Dark mode is applied once at startup here, and Timer3 keeps it in step afterwards,
        ' including switching back to light colors.
        Dim DARKMODE As String = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        If DARKMODE = "ON" Then
            BackColor = Color.FromArgb(32, 32, 32)
            Label10.BackColor = Color.FromArgb(43, 43, 43)
            Label10.ForeColor = Color.White
            Label20.BackColor = Color.FromArgb(43, 43, 43)
            Label20.ForeColor = Color.White
            Label9.BackColor = Color.FromArgb(32, 32, 32)
            Label9.ForeColor = Color.White
            Label8.BackColor = Color.FromArgb(32, 32, 32)
            Label8.ForeColor = Color.White
            Label7.BackColor = Color.FromArgb(32, 32, 32)
            Label7.ForeColor = Color.White
            Label6.BackColor = Color.FromArgb(32, 32, 32)
            Label6.ForeColor = Color.White
            Label1.BackColor = Color.FromArgb(43, 43, 43)
            Label1.ForeColor = Color.White
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 43, 43)
            Label4.ForeColor = Color.White
            Label11.BackColor = Color.FromArgb(32, 32, 32)
            Label11.ForeColor = Color.White
            Label12.BackColor = Color.FromArgb(32, 32, 32)
            Label12.ForeColor = Color.White
            Label5.BackColor = Color.FromArgb(43, 43, 43)
            Label5.ForeColor = Color.White
            Label13.BackColor = Color.FromArgb(43, 43, 43)
            Label13.ForeColor = Color.White
            Button1.FlatStyle = FlatStyle.Flat
            Button1.BackColor = Color.FromArgb(50, 50, 50)
            Button1.ForeColor = Color.White
            Button1.FlatAppearance.BorderColor = Color.Black
            Button2.FlatStyle = FlatStyle.Flat
            Button2.BackColor = Color.FromArgb(50, 50, 50)
            Button2.ForeColor = Color.White
            Button2.FlatAppearance.BorderColor = Color.Black
            Button3.FlatStyle = FlatStyle.Flat
            Button3.BackColor = Color.FromArgb(50, 50, 50)
            Button3.ForeColor = Color.White
            Button3.FlatAppearance.BorderColor = Color.Black
        End If
        ' Timer1 is started only after every counter label has been normalized, so the first tick
        ' adds to a numeric value and not to "None" or "".
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds one second before the carry checks run. Carries chain within a single
        ' tick: at 23h 59m 59s, the seconds reach "60", the minutes reach "60" and the hours reach
        ' "24", so all three reset and the day count rises by one. The comparisons are against
        ' text, which matches because the incremented number converts back to "60" or "24".
        Label4.Text = Label4.Text + 1
        If Label4.Text = "" Then Label4.Text = "0"
        If Label3.Text = "" Then Label3.Text = "0"
        If Label2.Text = "" Then Label2.Text = "0"
        If Label4.Text = "60" Then
            Label4.Text = "0"
            Label3.Text = Label3.Text + 1
        End If
        If Label3.Text = "60" Then
            Label3.Text = "0"
            Label2.Text = Label2.Text + 1
        End If
        If Label2.Text = "24" Then
            Label2.Text = "0"
            Label1.Text = Label1.Text + 1
        End If
    End Sub
    ''' <summary>
    ''' Each counter label has one handler that persists it under its own key. This is the only path
    ''' by which tick updates reach the file.
    ''' </summary>
    Private Sub Label5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.TextChanged
        WritePrivateProfileString("MAIN", "HOWMANTBOOT", Label5.Text, TextBox2.Text)
    End Sub
    ''' <summary>
    ''' The seconds label changes on every Timer1 tick, so the config file is rewritten once per
    ''' tick.
    ''' </summary>
    Private Sub Label4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.TextChanged
        WritePrivateProfileString("MAIN", "HOWMANTBOOTSEC", Label4.Text, TextBox2.Text)
    End Sub
    Private Sub Label3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.TextChanged
        WritePrivateProfileString("MAIN", "HOWMANTBOOTMIN", Label3.Text, TextBox2.Text)
    End Sub
    Private Sub Label2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.TextChanged
        WritePrivateProfileString("MAIN", "HOWMANTBOOTHR", Label2.Text, TextBox2.Text)
    End Sub
    Private Sub Label1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        WritePrivateProfileString("MAIN", "HOWMANTBOOTDAY", Label1.Text, TextBox2.Text)
    End Sub
    ''' <summary>
    ''' A Close() call from Timer2 or Button2 also runs this handler, so those exits count as clean.
    ''' A run that ends without raising Closing leaves the flag at 0, and the next Load counts it as
    ''' a crash.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        WritePrivateProfileString("MAIN", "CLOSEWITHOUTCRASH", 1, TextBox2.Text)
    End Sub
    Private Sub Label13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.TextChanged
        WritePrivateProfileString("MAIN", "HOWMANYCRASH", Label13.Text, TextBox2.Text)
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Label17 is reused here: at load it held PCSUPTIME1ST, but now it holds the command
        ' value. "0", an empty value and a missing key ("None") mean that no command is pending.
        Label17.Text = ReadINI("MAIN", "PCSUPTIMESIZE", TextBox2.Text)
        If Label17.Text = "0" Then
        ElseIf Label17.Text = "" Then
        ElseIf Label17.Text = "None" Then
        ElseIf Label17.Text = "2" Then
            Close()
        ElseIf Label17.Text = "3" Then
            ' Blanking each label first guarantees that the following "0" assignment is a text
            ' change, so every handler fires even when a label already showed "0".
            Label1.Text = ""
            Label2.Text = ""
            Label3.Text = ""
            Label4.Text = ""
            Label5.Text = ""
            Label13.Text = ""
            Label1.Text = "0"
            Label2.Text = "0"
            Label3.Text = "0"
            Label4.Text = "0"
            Label5.Text = "0"
            Label13.Text = "0"
            WritePrivateProfileString("MAIN", "HOWMANTBOOT", 0, TextBox2.Text)
            WritePrivateProfileString("MAIN", "HOWMANTBOOTSEC", 0, TextBox2.Text)
            WritePrivateProfileString("MAIN", "HOWMANTBOOTMIN", 0, TextBox2.Text)
            WritePrivateProfileString("MAIN", "HOWMANTBOOTHR", 0, TextBox2.Text)
            WritePrivateProfileString("MAIN", "HOWMANTBOOTDAY", 0, TextBox2.Text)
            WritePrivateProfileString("MAIN", "HOWMANYCRASH", 0, TextBox2.Text)
            ' Clearing PCSUPTIME1ST makes the next Load take the first-run branch. Clearing
            ' PCSUPTIMESIZE stops the reset from repeating on the next tick, and the start date is
            ' restamped.
            WritePrivateProfileString("MAIN", "PCSUPTIME1ST", "", TextBox2.Text)
            WritePrivateProfileString("MAIN", "PCSUPTIMESIZE", "", TextBox2.Text)
            WritePrivateProfileString("MAIN", "PCSUPTIMEDATE", System.DateTime.Now.ToString("MM/dd/yyyy"), TextBox2.Text)
        Else
            ' Any other command value shows the form. The string converts to 100, and Form.Opacity
            ' treats values above 1 as fully opaque. The key is cleared so the show request is
            ' handled once.
            Opacity = "100"
            CenterToScreen()
            WritePrivateProfileString("MAIN", "PCSUPTIMESIZE", "", TextBox2.Text)
            TopMost = True
        End If
        ' This check runs on every tick whatever the command value, so the form closes, writing
        ' the clean-exit flag, while any SetupIXRORIO process exists.
        Dim SetupPCSi As Process() = Process.GetProcessesByName("SetupIXRORIO")
        Dim candidatesi As Int32 = Enumerable.Count(SetupPCSi)
        If candidatesi > 0 Then
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Hides the form by opacity alone, so the timers keep counting. The command key is cleared so
    ''' a pending show request does not reopen the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Opacity = "0"
        WritePrivateProfileString("MAIN", "PCSUPTIMESIZE", "", TextBox2.Text)
        TopMost = False
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Yes takes the same hide path as Button1. No closes the form, which runs Form1_Closing
        ' and records a clean exit.
        Dim result As MsgBoxResult = MsgBox("Closing Calsarex Computers Up time will stop it from monitoring your system. Would you like to minimize instead?", MsgBoxStyle.YesNo, "Calsarex Computers Support")
        If result = MsgBoxResult.Yes Then
            Opacity = "0"
            WritePrivateProfileString("MAIN", "PCSUPTIMESIZE", "", TextBox2.Text)
            TopMost = False
        Else
            Close()
        End If
    End Sub
    ''' <summary>
    ''' The form and the two labels Label20 and Label10 all share the drag state. The offset is
    ''' taken from screen cursor coordinates, because each handler's e.Location is relative to its
    ''' own control.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub
    Private Sub label20_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Label20.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub
    Private Sub label10_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Label10.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub
    ''' <summary>
    ''' drag is true between a MouseDown and the MouseUp on the same surface. mousex and mousey hold
    ''' the cursor's offset from the form's top-left corner.
    ''' </summary>
    Dim drag As Boolean
    Private mousex As Integer
    Private mousey As Integer
    ''' <summary>
    ''' Subtracting the stored offset keeps the grabbed point under the cursor. For example, with
    ''' the form at (400,250) and a press at (500,300), the offset is (100,50); moving the cursor to
    ''' (520,310) places the form at (420,260).
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As [Object], ByVal e As MouseEventArgs) Handles MyBase.MouseMove
        If drag Then
            Top = Windows.Forms.Cursor.Position.Y - mousey
            Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub
    Private Sub label20_MouseMove(ByVal sender As [Object], ByVal e As MouseEventArgs) Handles Label20.MouseMove
        If drag Then
            Top = Windows.Forms.Cursor.Position.Y - mousey
            Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub
    Private Sub label10_MouseMove(ByVal sender As [Object], ByVal e As MouseEventArgs) Handles Label10.MouseMove
        If drag Then
            Top = Windows.Forms.Cursor.Position.Y - mousey
            Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub
    ''' <summary>
    ''' Any of the three surfaces ends the drag, because they all share the one flag.
    ''' </summary>
    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseUp
        drag = False
    End Sub
    Private Sub label20_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Label20.MouseUp
        drag = False
    End Sub
    Private Sub label10_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Label10.MouseUp
        drag = False
    End Sub
    ''' <summary>
    ''' Any DARKMODE value other than "ON", including a missing key ("None"), selects the light
    ''' palette, so a change in the file takes effect on the next tick.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim DARKMODE As String = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        If DARKMODE = "ON" Then
            BackColor = Color.FromArgb(32, 32, 32)
            Label10.BackColor = Color.FromArgb(43, 43, 43)
            Label10.ForeColor = Color.White
            Label20.BackColor = Color.FromArgb(43, 43, 43)
            Label20.ForeColor = Color.White
            Label9.BackColor = Color.FromArgb(32, 32, 32)
            Label9.ForeColor = Color.White
            Label8.BackColor = Color.FromArgb(32, 32, 32)
            Label8.ForeColor = Color.White
            Label7.BackColor = Color.FromArgb(32, 32, 32)
            Label7.ForeColor = Color.White
            Label6.BackColor = Color.FromArgb(32, 32, 32)
            Label6.ForeColor = Color.White
            Label1.BackColor = Color.FromArgb(43, 43, 43)
            Label1.ForeColor = Color.White
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 43, 43)
            Label4.ForeColor = Color.White
            Label11.BackColor = Color.FromArgb(32, 32, 32)
            Label11.ForeColor = Color.White
            Label12.BackColor = Color.FromArgb(32, 32, 32)
            Label12.ForeColor = Color.White
            Label5.BackColor = Color.FromArgb(43, 43, 43)
            Label5.ForeColor = Color.White
            Label13.BackColor = Color.FromArgb(43, 43, 43)
            Label13.ForeColor = Color.White
            Button1.FlatStyle = FlatStyle.Flat
            Button1.BackColor = Color.FromArgb(50, 50, 50)
            Button1.ForeColor = Color.White
            Button1.FlatAppearance.BorderColor = Color.Black
            Button2.FlatStyle = FlatStyle.Flat
            Button2.BackColor = Color.FromArgb(50, 50, 50)
            Button2.ForeColor = Color.White
            Button2.FlatAppearance.BorderColor = Color.Black
            Button3.FlatStyle = FlatStyle.Flat
            Button3.BackColor = Color.FromArgb(50, 50, 50)
            Button3.ForeColor = Color.White
            Button3.FlatAppearance.BorderColor = Color.Black
        Else
            BackColor = SystemColors.Control
            Label10.BackColor = Color.FromArgb(43, 87, 154)
            Label10.ForeColor = Color.White
            Label20.BackColor = Color.FromArgb(43, 87, 154)
            Label20.ForeColor = Color.White
            Label9.BackColor = Color.White
            Label9.ForeColor = Color.Black
            Label8.BackColor = Color.White
            Label8.ForeColor = Color.Black
            Label7.BackColor = Color.White
            Label7.ForeColor = Color.Black
            Label6.BackColor = Color.White
            Label6.ForeColor = Color.Black
            Label1.BackColor = Color.White
            Label1.ForeColor = Color.Black
            Label2.BackColor = Color.White
            Label2.ForeColor = Color.Black
            Label3.BackColor = Color.White
            Label3.ForeColor = Color.Black
            Label4.BackColor = Color.White
            Label4.ForeColor = Color.Black
            Label11.BackColor = Color.White
            Label11.ForeColor = Color.Black
            Label12.BackColor = Color.White
            Label12.ForeColor = Color.Black
            Label5.BackColor = Color.White
            Label5.ForeColor = Color.Black
            Label13.BackColor = Color.White
            Label13.ForeColor = Color.Black
            Button1.FlatStyle = Windows.Forms.FlatStyle.System
            Button1.ForeColor = Color.Black
            Button1.BackColor = SystemColors.Control
            Button2.FlatStyle = Windows.Forms.FlatStyle.System
            Button2.ForeColor = Color.Black
            Button2.BackColor = SystemColors.Control
            Button3.FlatStyle = Windows.Forms.FlatStyle.System
            Button3.ForeColor = Color.Black
            Button3.BackColor = SystemColors.Control
        End If
    End Sub
    ''' <summary>
    ''' Zeroes the counters, and each assignment that changes a label's text is persisted through
    ''' its handler. Turning the timers off and back on restarts their intervals. Unlike the "3"
    ''' command, this leaves PCSUPTIME1ST and the start date untouched.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Timer1.Enabled = False
        Timer2.Enabled = False
        Label1.Text = "0"
        Label2.Text = "0"
        Label3.Text = "0"
        Label4.Text = "0"
        Label5.Text = "0"
        Label13.Text = "0"
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub
End Class
