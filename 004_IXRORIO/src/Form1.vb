' Shows a small themed window that picks its colours from an INI setting and closes itself under
' several conditions. On load it reads the Common AppData folder from the registry, builds the
' config file path, and reads a dark-mode flag through the Win32 profile API. Two timers then poll
' running processes. Timer1 launches a helper executable from the startup folder and closes the
' form depending on a process lookup. Timer2 closes the form once a setup process appears. A click
' on Label2 also closes the form.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Windows.Forms
Imports System.IO
Imports System.Net


Public Class Form1

    Dim strFilename As String
    Dim uriSource As Uri
    Dim fileDestination As String
    Private downloading As New WebClient
    Private timerID As IntPtr = 0 ' Timer ID and speed test variables
    Private downloadSpeed As Integer = 0, maximumSpeed As Integer = 1, averageSpeed As Integer = 2
    Private loopCount As Integer = 0, byteCount As Integer = 0
    Private currBytes, prevBytes As Long, downloadSize As Long = 0 ' Byte counters
    Private startTime As Long
    Private elapsedTime, timeLeft As TimeSpan
    Private timeLeftAverage As Double
    Private gradientBrush As LinearGradientBrush
    Private Declare Function GetPrivateProfileStringA Lib "kernel32" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String,
    ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" _
    (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder,
     ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String,
     ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String,
    ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Declared with Integer parameters so zeros can be passed as null pointers, which makes the
    ''' Win32 call flush the cached profile data rather than write a key.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer,
    ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Returns the key's value, or "None" when the section, key or file is missing, because the
    ''' default is copied into the buffer. The 256-character buffer includes the terminator, so
    ''' longer values are cut to 255 characters.
    ''' </summary>
    Private Function ReadINI(ByVal Section As String, ByVal Key As String, ByVal File As String) As String
        Dim S As New StringBuilder(256)
        Dim s2 As String = "None"
        GetPrivateProfileStringA(Section, Key, s2, S, S.Capacity, File)
        Return S.ToString
    End Function

    ''' <summary>
    ''' Deletes depth-first: files first, then each subdirectory recursively, and the directory
    ''' itself last. The order matters because Directory.Delete without the recursive flag throws on
    ''' a non-empty folder. A missing path does nothing.
    ''' </summary>
    Private Sub DeleteDirectory(ByVal path As String)
        If Directory.Exists(path) Then
            'Delete all files from the Directory
            For Each filepath As String In Directory.GetFiles(path)
                File.Delete(filepath)
            Next
            'Delete all child Directories
            For Each dirp As String In Directory.GetDirectories(path)
                DeleteDirectory(dirp)
            Next
            'Delete a Directory
            Directory.Delete(path)
        End If
    End Sub

    ''' <summary>
    ''' On every tick it starts the executable from the application's folder, then closes the form
    ''' if the lookup by that name returns no process. The empty If branch leaves the form open
    ''' otherwise.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        System.Diagnostics.Process.Start(Application.StartupPath & "\Brightwater Tech Assist.exe")
        Dim iProcessCount As Integer = 0
        Dim Processes As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName("Brightwater Tech Assist.exe")
        iProcessCount = Processes.Count
        If iProcessCount > 0 Then
        Else
            Me.Close()
        End If

    End Sub



    ''' <summary>
    ''' Label2 serves as the window's close control.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form as soon as any process named SetupIXRORIO is running. The name is given
    ''' without an extension, as GetProcessesByName expects.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Dim iProcessCount As Integer = 0
        Dim Processes As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName("SetupIXRORIO")
        iProcessCount = Processes.Count
        If iProcessCount > 0 Then
            Me.Close()
        End If

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the registry value is absent, GetValue returns Nothing and the concatenation below
        ' yields just the relative suffix.
        Dim registrycur As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        ' TextBox2 holds the config path so that ReadINI calls can use it.
        TextBox2.Text = registrycur & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini"
        Me.Size = New Size(473, 250)
        Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        ' Only an exact "ON" selects dark mode. Anything else, including the "None" default for a
        ' missing key, falls through to the blue theme.
        If Label79.Text = "ON" Then
            ' Each label and the picture box get the same background as the form so they blend
            ' into it. White text keeps them readable on both themes.
            Me.BackColor = Color.FromArgb(43, 43, 43)

            Label1.BackColor = Color.FromArgb(43, 43, 43)
            Label1.ForeColor = Color.White
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 43, 43)
            Label4.ForeColor = Color.White
            PictureBox1.BackColor = Color.FromArgb(43, 43, 43)
        Else
            Me.BackColor = Color.FromArgb(43, 87, 154)

            Label1.BackColor = Color.FromArgb(43, 87, 154)
            Label1.ForeColor = Color.White
            Label2.BackColor = Color.FromArgb(43, 87, 154)
            Label2.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 87, 154)
            Label3.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 87, 154)
            Label4.ForeColor = Color.White
            PictureBox1.BackColor = Color.FromArgb(43, 87, 154)
        End If
    End Sub

End Class
