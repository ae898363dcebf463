' Presents a window that creates a System Restore point and opens the Windows restore and system
' protection dialogs. On load, and again on every Timer1 tick, it reads a DARKMODE flag from an
' INI file under the common application data folder and recolors the controls. On load it also
' makes sure the restore-point creation frequency registry value is 0. Button1 creates the point
' through WMI and then confirms it by listing restore point descriptions through PowerShell. If
' creation or confirmation fails, it copies a description to the clipboard and opens System
' Properties so the user can create the point by hand. Closing the form stops the timer and starts
' an executable from the application folder.
Imports System.Management
Imports System.Text
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Net.Mail

Public Class Form1
    ''' <summary>
    ''' ANSI profile reader that ReadINI uses: it fills the StringBuilder with at most nSize
    ''' characters, and writes lpDefault instead when the section, key or file cannot be found.
    ''' </summary>
    Private Declare Function GetPrivateProfileStringA Lib "kernel32" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" ( _
           ByVal lpApplicationName As String, _
           ByVal lpKeyName As String, _
           ByVal lpDefault As String, _
           ByVal lpReturnedString As System.Text.StringBuilder, _
           ByVal nSize As Integer, _
           ByVal lpFileName As String) As Integer

    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" ( _
          ByVal lpApplicationName As String, _
          ByVal lpKeyName As String, _
          ByVal lpString As String, _
          ByVal lpFileName As String) As Integer

    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" ( _
           ByVal lpApplicationName As String, _
           ByVal lpKeyName As String, _
           ByVal nDefault As Integer, _
           ByVal lpFileName As String) As Integer

    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" ( _
           ByVal lpApplicationName As Integer, _
           ByVal lpKeyName As Integer, _
           ByVal lpString As Integer, _
           ByVal lpFileName As String) As Integer
    Dim strFilename As String
    Dim uriSource As Uri
    Dim fileDestination As String
    Dim downloading As New WebClient
    Dim timerID As IntPtr = 0

    ' Global info storage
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
    Dim gradientBrush As LinearGradientBrush
    ''' <summary>
    ''' Creates a restore point by calling SRSetRestorePoint in srclient.dll directly, without going
    ''' through WMI.
    ''' </summary>
    Public Class RestorePointHelper
        ''' <summary>
        ''' Succeeds only when the native call returns True and the status it writes back is 0, so a
        ''' call that returns True with a nonzero status still counts as a failure.
        ''' </summary>
        Public Shared Function CreateRestorePoint(description As String) As Boolean
            Dim resultPointInfo As New RESTOREPOINTINFO() With {
            .dwEventType = 100,
            .dwRestorePtType = 12,
            .llSequenceNumber = 0,
            .szDescription = description
        }
            Dim pSMgrStatus As New STATEMGRSTATUS()

            Dim success As Boolean = SRSetRestorePoint(resultPointInfo, pSMgrStatus)

            Return success AndAlso pSMgrStatus.nStatus = 0
        End Function

        ''' <summary>
        ''' Unicode sequential layout with a fixed 256-character inline buffer, so a longer
        ''' description is cut to fit that buffer when marshalled.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Public Structure RESTOREPOINTINFO
            Public dwEventType As Integer
            Public dwRestorePtType As Integer
            Public llSequenceNumber As Long
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)>
            Public szDescription As String
        End Structure

        Public Structure STATEMGRSTATUS
            Public nStatus As Integer
            Public llSequenceNumber As Long
        End Structure

        ''' <summary>
        ''' Both structures are passed ByRef, which lets the native function write the status and
        ''' sequence number back into pSMgrStatus.
        ''' </summary>
        <DllImport("srclient.dll", CharSet:=CharSet.Unicode, SetLastError:=True)>
        Public Shared Function SRSetRestorePoint(ByRef pRestorePtSpec As RESTOREPOINTINFO, ByRef pSMgrStatus As STATEMGRSTATUS) As Boolean
        End Function
    End Class
    ''' <summary>
    ''' Returns the value of Key in Section, or "None" when the key or file is missing; values
    ''' longer than the 256-character buffer come back truncated.
    ''' </summary>
    Private Function ReadINI(ByVal Section As String, ByVal Key As String, ByVal File As String) As String

        Dim Ret As New StringBuilder(256)
        Dim strDefault As String = "None"
        GetPrivateProfileStringA(Section, Key, strDefault, Ret, Ret.Capacity, File)
        Return Ret.ToString()

    End Function

    ''' <summary>
    ''' Starts the Windows System Restore wizard, and ignores any failure to launch it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            System.Diagnostics.Process.Start("rstrui.exe")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the System Protection tab of System Properties, and ignores any failure to launch it.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            System.Diagnostics.Process.Start("SystemPropertiesProtection.exe")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sizes and centers the window, applies the dark or light theme from the INI file, then checks
    ''' the registry setting that limits how often restore points can be created.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Size = New Size(733, 620)
        Me.CenterToScreen()
        ' Reads the machine-wide application data path from the Shell Folders registry key, and
        ' the INI path is built from it.
        Dim CommonAppData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        ' TextBox2 holds the INI path, and ReadINI reads from whatever TextBox2 holds.
        TextBox2.Text = CommonAppData & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini"
        Label2.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)

        ' Only the exact text "ON" selects the dark theme; "None" (the value for a missing key)
        ' and every other value select the light theme.
        If Label2.Text = "ON" Then
            Me.BackColor = Color.FromArgb(32, 32, 32)
            Label1.BackColor = Color.FromArgb(32, 32, 32)
            Label1.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label308.BackColor = Color.FromArgb(32, 32, 32)
            Label308.ForeColor = Color.White
            TextBox4.BackColor = SystemColors.GradientActiveCaption
            TextBox4.ForeColor = Color.Black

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

            Panel1.BackColor = Color.FromArgb(43, 43, 43)
            Panel1.ForeColor = Color.White
        Else
            Me.BackColor = Color.White
            Label1.BackColor = Color.White
            Label1.ForeColor = Color.Black
            Label3.BackColor = SystemColors.GradientActiveCaption
            Label3.ForeColor = Color.Black
            Label308.BackColor = Color.White
            Label308.ForeColor = Color.Black
            TextBox4.BackColor = Color.White
            TextBox4.ForeColor = Color.Black

            Button1.FlatStyle = FlatStyle.System
            Button1.BackColor = SystemColors.Control
            Button1.ForeColor = Color.Black

            Button2.FlatStyle = FlatStyle.System
            Button2.BackColor = SystemColors.Control
            Button2.ForeColor = Color.Black

            Button3.FlatStyle = FlatStyle.System
            Button3.BackColor = SystemColors.Control
            Button3.ForeColor = Color.Black

            Panel1.BackColor = SystemColors.GradientActiveCaption
            Panel1.ForeColor = Color.White
        End If
        Dim subKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore\"
        ' Gives Nothing when the value is absent, which leaves TextBox3 empty; that is not "0", so
        ' the update below runs in that case too.
        Dim result1 = My.Computer.Registry.GetValue(subKey, "SystemRestorePointCreationFrequency", Nothing)
        TextBox3.Text = result1
        ' When the value is already 0 nothing is done, so the elevation prompt appears only when a
        ' change is needed.
        If TextBox3.Text = "0" Then
        Else
            Try

                Dim psi As New ProcessStartInfo()
                psi.FileName = "powershell.exe"
                ' Writes 0 to SystemRestorePointCreationFrequency through PowerShell; writing
                ' under HKLM needs the elevated process requested below.
                psi.Arguments = "-ExecutionPolicy Bypass -NoProfile -Command ""Set-ItemProperty -Path 'HKLM:\SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore' -Name 'SystemRestorePointCreationFrequency' -Value 0"""
                ' The runas verb asks for administrator rights, which requires UseShellExecute to
                ' be True; if the user declines the prompt, Process.Start throws and the empty
                ' Catch swallows it.
                psi.Verb = "runas"
                psi.UseShellExecute = True
                psi.WindowStyle = ProcessWindowStyle.Hidden
                Process.Start(psi)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Repeats the INI read and theme logic from Form1_Load on each tick, so a change to DARKMODE
    ''' in the INI file takes effect while the form stays open.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim CommonAppData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        TextBox2.Text = CommonAppData & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini"
        Label2.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)

        If Label2.Text = "ON" Then
            Me.BackColor = Color.FromArgb(32, 32, 32)
            Label1.BackColor = Color.FromArgb(32, 32, 32)
            Label1.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label308.BackColor = Color.FromArgb(32, 32, 32)
            Label308.ForeColor = Color.White
            TextBox4.BackColor = SystemColors.GradientActiveCaption
            TextBox4.ForeColor = Color.Black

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

            Panel1.BackColor = Color.FromArgb(43, 43, 43)
            Panel1.ForeColor = Color.White
        Else
            Me.BackColor = Color.White
            Label1.BackColor = Color.White
            Label1.ForeColor = Color.Black
            Label3.BackColor = SystemColors.GradientActiveCaption
            Label3.ForeColor = Color.Black
            Label308.BackColor = Color.White
            Label308.ForeColor = Color.Black
            TextBox4.BackColor = Color.White
            TextBox4.ForeColor = Color.Black

            Button1.FlatStyle = FlatStyle.System
            Button1.BackColor = SystemColors.Control
            Button1.ForeColor = Color.Black

            Button2.FlatStyle = FlatStyle.System
            Button2.BackColor = SystemColors.Control
            Button2.ForeColor = Color.Black

            Button3.FlatStyle = FlatStyle.System
            Button3.BackColor = SystemColors.Control
            Button3.ForeColor = Color.Black

            Panel1.BackColor = SystemColors.GradientActiveCaption
            Panel1.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped before the helper executable is started, so no tick restyles controls
    ''' while the form closes; launch failures are ignored.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Timer1.Enabled = False
            System.Diagnostics.Process.Start(Application.StartupPath & "\Northwind Helpdesk.exe")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Button1 creates a restore point and reports the result in TextBox4. The buttons stay
    ''' disabled while it runs, and the Finally block re-enables them whether the code succeeds,
    ''' fails or throws.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TextBox4.Clear()
        TextBox4.AppendText("Creating System Restore point..." & Environment.NewLine)
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Try
            Dim desc As String
            ' The SystemRestore WMI class lives in the root\default namespace; if Connect or any
            ' later WMI call throws, the Catch shows the hint that System Restore may be turned
            ' off.
            Dim scope As New ManagementScope("\\localhost\root\default")
            scope.Connect()
            Dim mc As New ManagementClass(scope, New ManagementPath("SystemRestore"), Nothing)
            ' The description is the fixed prefix plus a month-day-year date and a 24-hour time to
            ' the second, so two runs in different seconds get distinct descriptions that can be
            ' searched for later.
            desc = "Northwind Helpdesk | " & DateTime.Now.ToString("MM-dd-yyyy HH:mm:ss")
            Dim createInParams = mc.GetMethodParameters("CreateRestorePoint")
            createInParams("Description") = desc
            createInParams("RestorePointType") = 12
            createInParams("EventType") = 100
            Dim createOutParams = mc.InvokeMethod("CreateRestorePoint", createInParams, Nothing)
            ' Only a ReturnValue of 0 counts as success; any other code goes to the
            ' manual-creation branch.
            Dim resultCode As Integer = Convert.ToInt32(createOutParams("ReturnValue"))
            If resultCode = 0 Then
                ' Finalize restore point
                Dim endParams = mc.GetMethodParameters("CreateRestorePoint")
                endParams("Description") = desc
                endParams("RestorePointType") = 12
                endParams("EventType") = 101 ' END_SYSTEM_CHANGE
                mc.InvokeMethod("CreateRestorePoint", endParams, Nothing)
                ' Blocks the UI thread for three seconds before querying, giving the new point
                ' time to appear in the list.
                Thread.Sleep(3000)
                Dim descriptions = GetRestorePointDescriptions()
                ' Succeeds if any listed description contains desc; a PowerShell error entry from
                ' GetRestorePointDescriptions never contains it, so a failed query counts as not
                ' found.
                Dim RestoreFound = descriptions.Any(Function(pointDesc) pointDesc.Contains(desc))
                If RestoreFound Then
                    TextBox4.Clear()
                    TextBox4.AppendText("System Restore point created successfully." & Environment.NewLine)
                    TextBox4.AppendText(Environment.NewLine)
                    TextBox4.AppendText("✅ System Restore point creation confirmed." & Environment.NewLine)
                    Button1.Enabled = True
                    Button2.Enabled = True
                    Button3.Enabled = True
                Else
                    TextBox4.Clear()
                    Clipboard.Clear()
                    ' The clipboard text takes a fresh timestamp, so it can differ from desc by
                    ' the seconds spent above; it is only meant to be pasted as the description
                    ' for a manual restore point.
                    Clipboard.SetText("Northwind Helpdesk | " & DateTime.Now.ToString("MM-dd-yyyy HH:mm:ss"))
                    TextBox4.AppendText("❌ Failed to create System Restore point." & Environment.NewLine)
                    TextBox4.AppendText(Environment.NewLine)
                    TextBox4.AppendText("Northwind Helpdesk opened System Properties so you can create a System Restore Point manually." & Environment.NewLine)
                    TextBox4.AppendText(Environment.NewLine)
                    TextBox4.AppendText("Click the Create... button in the System Properties box. Right click in the text box and click paste. Click the Create button." & Environment.NewLine)
                    System.Diagnostics.Process.Start("SystemPropertiesProtection.exe")
                    Button1.Enabled = True
                    Button2.Enabled = True
                    Button3.Enabled = True
                End If
            Else
                TextBox4.Clear()
                Clipboard.Clear()
                ' Same manual path as when confirmation fails, taken here because WMI returned a
                ' nonzero code.
                Clipboard.SetText("Northwind Helpdesk | " & DateTime.Now.ToString("MM-dd-yyyy HH:mm:ss"))
                TextBox4.AppendText("❌ Failed to create System Restore point." & Environment.NewLine)
                TextBox4.AppendText(Environment.NewLine)
                TextBox4.AppendText("Northwind Helpdesk opened System Properties so you can create a System Restore Point manually." & Environment.NewLine)
                TextBox4.AppendText(Environment.NewLine)
                TextBox4.AppendText("Click the Create... button in the System Properties box. Right click in the text box and click paste. Click the Create button." & Environment.NewLine)
                System.Diagnostics.Process.Start("SystemPropertiesProtection.exe")
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = True
            End If
        Catch ex As Exception
            TextBox4.Clear()
            TextBox4.AppendText("❌ System Restore may be turned off. Read the hint to check if it is turned on." & Environment.NewLine)
            TextBox4.AppendText(Environment.NewLine)
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        Finally
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Runs Get-ComputerRestorePoint in a hidden, unelevated PowerShell and returns one trimmed
    ''' description per non-blank output line. Redirecting standard output requires UseShellExecute
    ''' to be False.
    ''' </summary>
    Private Function GetRestorePointDescriptions() As List(Of String)
        Dim results As New List(Of String)()
        Try
            Dim psi As New ProcessStartInfo("powershell.exe") With {
                .Arguments = "Get-ComputerRestorePoint | Select-Object -ExpandProperty Description",
                .RedirectStandardOutput = True,
                .UseShellExecute = False,
                .CreateNoWindow = True
            }
            Using proc = Process.Start(psi)
                Using reader = proc.StandardOutput
                    ' Reads until PowerShell closes its output, so this call waits for the process
                    ' to finish writing.
                    While Not reader.EndOfStream
                        Dim line = reader.ReadLine().Trim()
                        If Not String.IsNullOrEmpty(line) Then
                            results.Add(line)
                        End If
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' On any failure the list holds the lines read so far plus one error entry, and no
            ' exception reaches the caller.
            results.Add("PowerShell error: " & ex.Message)
        End Try
        Return results
    End Function
    ''' <summary>
    ''' Moves focus out of the output box at once: to Button1 when it is enabled, otherwise to
    ''' Button2.
    ''' </summary>
    Private Sub TextBox4_GotFocus(sender As Object, e As EventArgs) Handles TextBox4.GotFocus
        If Button1.Enabled = True Then
            Button1.Select()
            Exit Sub
        End If
        Button2.Select()
    End Sub
End Class
