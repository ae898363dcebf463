' Reads and toggles the Windows boot menu policy of the default boot entry through bcdedit, and
' themes the form from a DARKMODE value in an INI file. On load it builds the INI path from the
' machine's Common AppData folder, applies the dark or light colors, then runs bcdedit /enum to
' fill TextBox1 and Label3 with the current policy. The button flips that text between Legacy and
' Standard by running an elevated bcdedit /set. Timer1 repeats the INI read and theming so a
' change to the file shows while the form is open. TextBox1 carries the state the button reads, so
' the load step must fill it before a click means anything.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Text

Public Class Form1
    ' Local file name
    Dim strFilename As String
    ' Used for internet download
    Dim uriSource As Uri
    ' String to signify file save
    Dim fileDestination As String
    ' Web client object
    Dim downloading As New System.Net.WebClient
    ' Timer handle
    Dim timerID As IntPtr = 0
    ' Counters for download speed
    Dim downloadSpeed As Integer = 0
    Dim maximumSpeed As Integer = 1
    Dim averageSpeed As Integer = 2
    Dim loopCount As Integer = 0
    Dim byteCount As Integer = 0
    Dim currBytes As Long

    Dim prevBytes As Long
    Dim downloadSize As Long = 0
    Dim startTime As Long
    Dim elapsedTime As TimeSpan
    Dim timeLeft As TimeSpan
    Dim timeLeftAverage As Double

    ' Progress bar brush
    Dim gradientBrush As Drawing2D.LinearGradientBrush

    Private Declare Function GetPrivateProfileStringA Lib "kernel32" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    'Used to read dynamic variables
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    'used to write dynamic variables
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    'Used to get Integer Values
    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    'Write To App.ini File
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Reads one key into a 256-character buffer, returning "None" when the section, key or file is
    ''' missing; longer values come back cut to 255 characters plus the terminator. Form1_Load and
    ''' Timer1_Tick both compare the result with "ON", so "None" or any other value selects the
    ''' light theme.
    ''' </summary>
    Private Function ReadINI(ByVal Section As String, ByVal Key As String, ByVal File As String) As String
        Dim Buffer As New System.Text.StringBuilder(256)
        Dim DefaultString As String = "None"

        GetPrivateProfileStringA(Section, Key, DefaultString, Buffer, Buffer.Capacity, File)

        Dim ReturnStatus As String = Buffer.ToString

        Return ReturnStatus

    End Function

    'Load Form
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Size = New Size(435, 296)
        Me.CenterToScreen()
        ' If the registry value is absent, GetValue returns Nothing, and the concatenation below
        ' then yields a path that begins with the backslash.
        Dim commonAppDataPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        ' TextBox2 holds the INI path so the load step and each timer tick read the same file.
        TextBox2.Text = commonAppDataPath & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini"
        ' Label2 both displays the raw DARKMODE value and is the text the theme test below
        ' compares.
        Label2.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        'On Load Settings
        If Label2.Text = "ON" Then
            Me.BackColor = Color.FromArgb(50, 50, 50)
            Label1.BackColor = Color.FromArgb(43, 43, 43)
            Label1.ForeColor = Color.White
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Button1.FlatStyle = FlatStyle.Flat
            Button1.BackColor = Color.FromArgb(50, 50, 50)
            Button1.ForeColor = Color.White
            Button1.FlatAppearance.BorderColor = Color.Black
            Panel1.BackColor = Color.FromArgb(43, 43, 43)
            Panel1.ForeColor = Color.White
            Panel2.BackColor = Color.FromArgb(43, 43, 43)
            Panel2.ForeColor = Color.White
        Else
            Me.BackColor = Color.White
            Label1.BackColor = SystemColors.Control
            Label1.ForeColor = Color.Black
            Label2.BackColor = SystemColors.Control
            Label2.ForeColor = Color.Black
            Label3.BackColor = SystemColors.Control
            Label3.ForeColor = Color.Black
            Button1.FlatStyle = FlatStyle.System
            Button1.BackColor = SystemColors.Control
            Button1.ForeColor = Color.Black
            Panel1.BackColor = SystemColors.Control
            Panel1.ForeColor = Color.White
            Panel2.BackColor = SystemColors.Control
            Panel2.ForeColor = Color.White
        End If
        ' GetBootMenuPolicyStatus catches its own failures and returns message text, so TextBox1
        ' may hold an error sentence; Button1_Click then treats it as an unknown status and runs
        ' nothing.
        Try
            Dim status As String = GetBootMenuPolicyStatus()
            TextBox1.Text = status
            Label3.Text = "Current Status: " & status

        Catch ex As Exception
            MessageBox.Show("Error generating battery report.", "Contoso Tech Help")
        End Try
    End Sub

    ''' <summary>
    ''' Starts BraraVo.exe if a process of that name is already running, otherwise the other helper
    ''' executable; any exception is swallowed and e.Cancel is not set, so the form always closes.
    ''' </summary>
    Private Sub Form1_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            Dim processesEXE As Process() = Process.GetProcessesByName("BraraVo")

            If processesEXE.Count > 0 Then
                System.Diagnostics.Process.Start("BraraVo.exe")
            Else
                System.Diagnostics.Process.Start("Contoso Tech Help.exe")
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Maps the trimmed, lowercased TextBox1 text "legacy" to "Standard" and "standard" to
    ''' "Legacy"; any other text stops here with a message before bcdedit is run.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Get the current status from the TextBox
        Dim currentStatus As String = TextBox1.Text.Trim().ToLower()

        ' Determine the new status based on the current status
        Dim newStatus As String

        If currentStatus = "legacy" Then
            newStatus = "Standard"
        ElseIf currentStatus = "standard" Then
            newStatus = "Legacy"
        Else
            MessageBox.Show("Please run as Administrator", "Contoso Tech Help")
            Return
        End If

        ' Execute the bcdedit command to change the bootmenupolicy
        Dim command As String = $"/c bcdedit /set {{default}} bootmenupolicy {newStatus}"
        Try
            Using cmdProcess As New Process()
                cmdProcess.StartInfo.FileName = "cmd.exe"
                cmdProcess.StartInfo.Arguments = command
                ' The runas verb only works with UseShellExecute set to True; if the user declines
                ' the elevation prompt, Start throws and the catch below shows the message,
                ' leaving TextBox1 unchanged.
                cmdProcess.StartInfo.Verb = "runas" ' This will prompt the user for administrative privileges
                cmdProcess.StartInfo.UseShellExecute = True
                cmdProcess.StartInfo.CreateNoWindow = True
                ' Wait for bcdedit to finish, and show the new value only when it exits with code 0.
                cmdProcess.Start()
                ' Because /c runs bcdedit as cmd's last command, cmd's exit code here reflects
                ' bcdedit's.
                cmdProcess.WaitForExit()
                If cmdProcess.ExitCode <> 0 Then
                    MessageBox.Show("Error: bcdedit exited with code " & cmdProcess.ExitCode, "Contoso Tech Help")
                    Return
                End If

                ' Update the UI with the new status
                TextBox1.Text = newStatus
                Label3.Text = "Status Changed to: " & newStatus
            End Using

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs bcdedit /enum {default} and returns the last space-separated token of the first line
    ''' starting with "bootmenupolicy"; for example "bootmenupolicy          Standard" yields
    ''' "Standard". Redirecting output requires UseShellExecute to be False.
    ''' </summary>
    Private Function GetBootMenuPolicyStatus() As String
        Dim bcdProcess As New Process()
        Dim output As String = ""

        ' Set up the process to run the bcdedit command
        bcdProcess.StartInfo.FileName = "bcdedit.exe"
        bcdProcess.StartInfo.Arguments = "/enum {default}"
        bcdProcess.StartInfo.UseShellExecute = False
        bcdProcess.StartInfo.RedirectStandardOutput = True
        bcdProcess.StartInfo.CreateNoWindow = True

        Try
            bcdProcess.Start()
            Dim reader As StreamReader = bcdProcess.StandardOutput
            ' All output is read before WaitForExit, so the child cannot stall on a full output
            ' pipe while this thread waits.
            output = reader.ReadToEnd()
            bcdProcess.WaitForExit()
        Catch ex As Exception
            ' Failures are returned as text rather than thrown, and the caller shows that text as
            ' the status.
            Return "Error executing bcdedit: " & ex.Message
        Finally
            bcdProcess.Dispose()
        End Try

        ' Parse the output to find the bootmenupolicy value
        Dim bootMenuPolicy As String = Nothing
        ' Splitting on CR alone leaves an LF at the start of each later line; the Trim calls below
        ' remove it before the case-sensitive prefix test.
        Dim lines As String() = output.Split(ControlChars.Cr)

        For Each line As String In lines
            If line.Trim().StartsWith("bootmenupolicy") Then
                bootMenuPolicy = line.Trim()
                Exit For
            End If
        Next

        ' Extract the value from the line
        If bootMenuPolicy IsNot Nothing Then
            Dim parts As String() = bootMenuPolicy.Split(" "c)
            Return parts(parts.Length - 1)
        Else
            ' This sentence ends up in TextBox1, and Button1_Click will refuse to toggle it.
            Return "Boot menu policy status not found."
        End If
    End Function

    ''' <summary>
    ''' Each tick repeats the INI read and the same theme branches as Form1_Load, so an edit to
    ''' DARKMODE is applied without restarting the form.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim commonAppDataPath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        TextBox2.Text = commonAppDataPath & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini"
        Label2.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        If Label2.Text = "ON" Then
            Me.BackColor = Color.FromArgb(50, 50, 50)
            Label1.BackColor = Color.FromArgb(43, 43, 43)
            Label1.ForeColor = Color.White
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Button1.FlatStyle = FlatStyle.Flat
            Button1.BackColor = Color.FromArgb(50, 50, 50)
            Button1.ForeColor = Color.White
            Button1.FlatAppearance.BorderColor = Color.Black
            Panel1.BackColor = Color.FromArgb(43, 43, 43)
            Panel1.ForeColor = Color.White
            Panel2.BackColor = Color.FromArgb(43, 43, 43)
            Panel2.ForeColor = Color.White
        Else
            Me.BackColor = Color.White
            Label1.BackColor = SystemColors.Control
            Label1.ForeColor = Color.Black
            Label2.BackColor = SystemColors.Control
            Label2.ForeColor = Color.Black
            Label3.BackColor = SystemColors.Control
            Label3.ForeColor = Color.Black
            Button1.FlatStyle = FlatStyle.System
            Button1.BackColor = SystemColors.Control
            Button1.ForeColor = Color.Black
            Panel1.BackColor = SystemColors.Control
            Panel1.ForeColor = Color.White
            Panel2.BackColor = SystemColors.Control
            Panel2.ForeColor = Color.White
        End If
    End Sub

End Class
