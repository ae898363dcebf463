' Inventories up to six physical disks and records them in an INI file. A single pass, started by
' Timer1 after the form loads, queries PowerShell's Get-PhysicalDisk one property at a time for
' each disk index, writes per-disk keys, and builds a display line per slot that ends in
' "DeviceId=n". Each slot's ButtonN_Click then maps that device index to a drive letter through
' WMI, or through a storage-spaces PowerShell query when WMI yields none, and marks
' BitLocker-protected volumes. Once the progress bar reaches 100, Timer2 hands over to Timer3,
' which sorts the lettered lines, writes them as DH_0 to DH_5 and closes the form. Label1 holds
' the INI path used by every read and write, so Form1_Load must set it before anything else runs.
Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Net
Imports System.Net.Mail
Imports System.Text.RegularExpressions
Imports System.Security.AccessControl
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.Logging
Imports System.Diagnostics.Eventing
Imports System.Drawing.Drawing2D
Imports System.Security.Permissions
Imports System.Diagnostics
Imports System.Collections.ObjectModel
Imports System.Management.Automation
Imports System.Management.Automation.Runspaces
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.CallType
Imports Microsoft.WindowsAPICodePack.Shell
Imports Microsoft.WindowsAPICodePack.Shell.PropertySystem
Imports System.Management
Imports System.Net.Mime.MediaTypeNames

Public Class Form1

    Dim strFilename As String

    Dim uriSource As Uri

    Dim fileDestination As String

    Dim downloading As New WebClient

    Dim timerID As IntPtr = 0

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
    ''' Win32 INI reader: copies the value of Key in Section into the buffer, or lpDefault when the
    ''' key is absent, and returns the number of characters copied.
    ''' </summary>
    Private Declare Function GetPrivateProfileStringA Lib "kernel32" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String,
  ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Binds the same ANSI entry point as GetPrivateProfileStringA under a second name.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String,
  ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Writes one key into the named section, creating the section or file as needed; the ANSI
    ''' variant converts disk names to the system code page before they reach the file.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Reads a key as an integer and returns nDefault when the key is missing.
    ''' </summary>
    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Binds the write function with Integer parameters so that 0 can be passed for section, key
    ''' and value; with all three null, the Win32 call flushes its cached copy of the file instead
    ''' of writing a key.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns the value of Key in Section of the INI file at File. It reads through a
    ''' 256-character buffer, so longer values come back cut to 255 characters.
    ''' </summary>
    Private Function ReadINI(ByVal Section As String, ByVal Key As String, ByVal File As String) As String
        Dim Temp As StringBuilder = New System.Text.StringBuilder(256)
        ' Returned when the key or file is missing, so callers comparing against "ON" read a
        ' missing DARKMODE key as off.
        Dim Default_Renamed As String = "None"
        Dim result As Integer = GetPrivateProfileStringA(Section, Key, Default_Renamed, Temp, Temp.Capacity, File)
        ' The character count in result is not checked; an empty value comes back as "" while a
        ' missing key comes back as "None".
        Return Temp.ToString()
    End Function


    ''' <summary>
    ''' Scans disk indices 0 to 5 in nested stages. Each stage runs only if the previous one found a
    ''' disk; it fills its slot label, resolves the drive letter through the matching ButtonN_Click,
    ''' and advances the progress bar through 5, 17, 33, 50, 67, 83 and finally 100. Label334 to
    ''' Label337 and Label268 are scratch fields shared by every stage, so a stage's raw values are
    ''' gone once the next stage starts.
    ''' </summary>
    Private Sub Button158_Click(sender As Object, e As EventArgs) Handles Button158.Click

        ' A failing statement is skipped. When Get-PhysicalDisk returns fewer disks than the index
        ' asks for, Item(k) fails, the label keeps the "" it was cleared to, and the "no disk"
        ' branch is taken.
        On Error Resume Next

        ' The string is converted to the integer 5 on assignment.
        ProgressBar1.Value = "5"

        ' Cleared so that a failed query below leaves "" rather than a value from an earlier
        ' stage; the Label334 emptiness test depends on this.
        Label334.Text = ""

        Label335.Text = ""

        Label336.Text = ""

        Label337.Text = ""

        ' Each property comes from its own pipeline and shell. The code treats Item(0) of every
        ' result as the same disk, which holds only as long as Get-PhysicalDisk lists disks in the
        ' same order on each call.
        Dim ps As New PSCommand()

        ps.AddScript("Get-PhysicalDisk | select Friendlyname")

        Dim shell As PowerShell = PowerShell.Create()

        shell.Commands = ps

        Dim ss As Collection(Of PSObject) = shell.Invoke()

        ' A PSObject from Select-Object prints as "@{FriendlyName=Disk A}"; the two replacements
        ' below leave "Disk A".
        Label334.Text = ss.Item(0).ToString

        Label334.Text = Replace(Label334.Text, "@{FriendlyName=", "")

        Label334.Text = Replace(Label334.Text, "}", "")

        Dim ps0 As New PSCommand()

        ps0.AddScript("Get-PhysicalDisk | select BusType")

        Dim shell0 As PowerShell = PowerShell.Create()

        shell0.Commands = ps0

        Dim ss0 As Collection(Of PSObject) = shell0.Invoke()

        ' Example: "@{BusType=NVMe}" loses "BusType=" and then "@", "{" and "}", leaving "NVMe".
        ' MediaType and HealthStatus are stripped the same way below.
        Label335.Text = ss0.Item(0).ToString

        Label335.Text = Replace(Label335.Text, "BusType=", "")

        Label335.Text = Replace(Label335.Text, "@", "")

        Label335.Text = Replace(Label335.Text, "{", "")

        Label335.Text = Replace(Label335.Text, "}", "")

        Dim ps0a As New PSCommand()

        ps0a.AddScript("Get-PhysicalDisk | select MediaType")

        Dim shell0a As PowerShell = PowerShell.Create()

        shell0a.Commands = ps0a

        Dim ss0a As Collection(Of PSObject) = shell0a.Invoke()

        Label336.Text = ss0a.Item(0).ToString

        Label336.Text = Replace(Label336.Text, "MediaType=", "")

        Label336.Text = Replace(Label336.Text, "@", "")

        Label336.Text = Replace(Label336.Text, "{", "")

        Label336.Text = Replace(Label336.Text, "}", "")

        Dim ps0b As New PSCommand()

        ps0b.AddScript("Get-PhysicalDisk | select Healthstatus")

        Dim shell0b As PowerShell = PowerShell.Create()

        shell0b.Commands = ps0b

        Dim ss0b As Collection(Of PSObject) = shell0b.Invoke()

        Label337.Text = ss0b.Item(0).ToString

        Label337.Text = Replace(Label337.Text, "HealthStatus=", "")

        Label337.Text = Replace(Label337.Text, "@", "")

        Label337.Text = Replace(Label337.Text, "{", "")

        Label337.Text = Replace(Label337.Text, "}", "")

        Dim ps0a1 As New PSCommand()

        ps0a1.AddScript("Get-PhysicalDisk | select DeviceID")

        Dim shell0a1 As PowerShell = PowerShell.Create()

        shell0a1.Commands = ps0a1

        Dim ss0a1 As Collection(Of PSObject) = shell0a1.Invoke()

        ' DeviceId keeps its "DeviceId=" prefix: "@{DeviceId=1}" becomes "DeviceId=1". The index
        ' search below and the slot's letter lookup both search for that exact text.
        Label268.Text = ss0a1.Item(0).ToString

        Label268.Text = Replace(Label268.Text, "@", "")

        Label268.Text = Replace(Label268.Text, "{", "")

        Label268.Text = Replace(Label268.Text, "}", "")

        ' An empty friendly name means no disk at this index, so the slot line is cleared and no
        ' keys are written for it.
        If Label334.Text = "" Then

            Label338.Text = ""

        Else

            ' Key numbers follow scan position, so DHID0 is the first disk listed, not the disk
            ' whose device index is 0. The stored DeviceID value keeps its "DeviceId=" prefix.
            WritePrivateProfileString("MAIN", "DHID0_DeviceID", Label268.Text, Label1.Text)

            WritePrivateProfileString("MAIN", "DHID0_BusType", Label335.Text, Label1.Text)

            WritePrivateProfileString("MAIN", "DHID0_MediaType", Label336.Text, Label1.Text)

            ' Slot line format: "name | bus | media | health | DeviceId=n". The index search below
            ' and the ButtonN_Click replacement both look for the trailing device text.
            Label338.Text = Label334.Text & " | " & Label335.Text & " | " & Label336.Text & " | " & Label337.Text & " | " & Label268.Text
            ' Centers the label in its parent using integer division. This uses the label's
            ' current Width, so it centers the new text when the label sizes itself to its
            ' content.
            Label338.Left = (Label338.Parent.Width \ 2) - (Label338.Width \ 2)

        End If

        ' Finds n by testing "DeviceID=0" through "DeviceID=10" case-insensitively against the
        ' slot line. The first match goes to Label4, which Button1_Click converts to an integer
        ' index; if nothing matches, Label4 keeps its earlier text.
        For i As Integer = 0 To 10

            Dim criteria As String = String.Format("DeviceID={0}", i)

            If Label338.Text.IndexOf(criteria, StringComparison.OrdinalIgnoreCase) >= 0 Then

                Label4.Text = i.ToString

                Exit For

            End If

        Next

        ' Must run after Label4 and Label338 are set. It replaces "DeviceId=n" in Label338 with
        ' the drive path and may append " RAID" and " | Encrypted".
        Button1_Click(Button1, EventArgs.Empty)

        ' Slot 0 is finished; 17 is the first progress step after the initial 5.
        ProgressBar1.Value = 17

        ' The same pair of process checks follows every stage. The form is asked to close if a
        ' process named SetupIXRORIO is running, or if no process with the second name is running.
        Dim SetupProcesses As Process() = Process.GetProcessesByName("SetupIXRORIO")

        Dim SetupCount As Integer = SetupProcesses.Count

        If SetupCount > 0 Then

            'Actions if open
            Me.Close()

        Else

        End If

        ' An empty array means the named process is not running, which leads to the close request.
        Dim MainAppProcesses As Process() = Process.GetProcessesByName("Northwind Tech Help")

        Dim MainAppCount As Integer = MainAppProcesses.Count

        If MainAppCount > 0 Then

            'Actions if open

        Else

            Me.Close()

        End If

        ' Stage 1 begins. The scratch labels are cleared again so a missing second disk leaves
        ' Label334 empty.
        Label334.Text = ""

        Label335.Text = ""

        Label336.Text = ""

        Label337.Text = ""

        Dim ps1s As New PSCommand()

        ps1s.AddScript("Get-PhysicalDisk | select Friendlyname")

        Dim shell1s As PowerShell = PowerShell.Create()

        shell1s.Commands = ps1s

        Dim ss1s As Collection(Of PSObject) = shell1s.Invoke()

        ' Item(1) is the second disk in each listing; later stages use Item(2) to Item(5) in the
        ' same way.
        Label334.Text = ss1s.Item(1).ToString

        Label334.Text = Replace(Label334.Text, "@{FriendlyName=", "")

        Label334.Text = Replace(Label334.Text, "}", "")

        Dim ps0s As New PSCommand()

        ps0s.AddScript("Get-PhysicalDisk | select BusType")

        Dim shell0s As PowerShell = PowerShell.Create()

        shell0s.Commands = ps0s

        Dim ss0s As Collection(Of PSObject) = shell0s.Invoke()

        Label335.Text = ss0s.Item(1).ToString

        Label335.Text = Replace(Label335.Text, "BusType=", "")

        Label335.Text = Replace(Label335.Text, "@", "")

        Label335.Text = Replace(Label335.Text, "{", "")

        Label335.Text = Replace(Label335.Text, "}", "")

        Dim ps0as As New PSCommand()

        ps0as.AddScript("Get-PhysicalDisk | select MediaType")

        Dim shell0as As PowerShell = PowerShell.Create()

        shell0as.Commands = ps0as

        Dim ss0as As Collection(Of PSObject) = shell0as.Invoke()

        Label336.Text = ss0as.Item(1).ToString

        Label336.Text = Replace(Label336.Text, "MediaType=", "")

        Label336.Text = Replace(Label336.Text, "@", "")

        Label336.Text = Replace(Label336.Text, "{", "")

        Label336.Text = Replace(Label336.Text, "}", "")

        Dim ps0bs As New PSCommand()

        ps0bs.AddScript("Get-PhysicalDisk | select Healthstatus")

        Dim shell0bs As PowerShell = PowerShell.Create()

        shell0bs.Commands = ps0bs

        Dim ss0bs As Collection(Of PSObject) = shell0bs.Invoke()

        Label337.Text = ss0bs.Item(1).ToString

        Label337.Text = Replace(Label337.Text, "HealthStatus=", "")

        Label337.Text = Replace(Label337.Text, "@", "")

        Label337.Text = Replace(Label337.Text, "{", "")

        Label337.Text = Replace(Label337.Text, "}", "")

        Dim ps0a1s As New PSCommand()

        ps0a1s.AddScript("Get-PhysicalDisk | select DeviceID")

        Dim shell0a1s As PowerShell = PowerShell.Create()

        shell0a1s.Commands = ps0a1s

        Dim ss0a1s As Collection(Of PSObject) = shell0a1s.Invoke()

        Label268.Text = ss0a1s.Item(1).ToString

        Label268.Text = Replace(Label268.Text, "@", "")

        Label268.Text = Replace(Label268.Text, "{", "")

        Label268.Text = Replace(Label268.Text, "}", "")

        ' No second disk: slots 1 to 5 are cleared together, since no deeper stage will run to
        ' clear them.
        If Label334.Text = "" Then

            Label339.Text = ""

            Label340.Text = ""

            Label341.Text = ""

            Label342.Text = ""

            Label343.Text = ""

            ' The progress bar still reaches 100 at the end of the handler, so Timer2 detects
            ' completion whether the scan stops here or runs to the last disk.
            ProgressBar1.Value = 33

        Else
            ' Same three keys as stage 0, under the DHID1 prefix.
            WritePrivateProfileString("MAIN", "DHID1_DeviceID", Label268.Text, Label1.Text)

            WritePrivateProfileString("MAIN", "DHID1_BusType", Label335.Text, Label1.Text)

            WritePrivateProfileString("MAIN", "DHID1_MediaType", Label336.Text, Label1.Text)

            Label339.Text = Label334.Text & " | " & Label335.Text & " | " & Label336.Text & " | " & Label337.Text & " | " & Label268.Text
            Label339.Left = (Label339.Parent.Width \ 2) - (Label339.Width \ 2)

            ProgressBar1.Value = 33
            ' This i is declared once here, and the deeper stages' loops assign to it rather than
            ' declaring their own.
            Dim i As Integer
            For i = 0 To 10

                Dim criteria As String = String.Format("DeviceID={0}", i)

                If Label339.Text.IndexOf(criteria, StringComparison.OrdinalIgnoreCase) >= 0 Then

                    Label5.Text = i.ToString

                    Exit For

                End If

            Next

            ' Resolves slot 1 from Label5, so it must follow the index search above.
            Button2_Click(Button2, EventArgs.Empty)

            Dim SetupProcesses1 As Process() = Process.GetProcessesByName("SetupIXRORIO")

            Dim SetupCount1 As Integer = SetupProcesses1.Count

            If SetupCount1 > 0 Then

                'Actions if open
                Me.Close()

            Else

            End If

            Dim MainAppProcesses1 As Process() = Process.GetProcessesByName("Northwind Tech Help")

            Dim MainAppCount1 As Integer = MainAppProcesses1.Count

            If MainAppCount1 > 0 Then

                'Actions if open

            Else

                Me.Close()

            End If

            ' Stage 2 begins: the scratch labels are reset before the third disk is queried.
            Label334.Text = ""

            Label335.Text = ""

            Label336.Text = ""

            Label337.Text = ""

            Dim ps1s1 As New PSCommand()

            ps1s1.AddScript("Get-PhysicalDisk | select Friendlyname")

            Dim shell1s1 As PowerShell = PowerShell.Create()

            shell1s1.Commands = ps1s1

            Dim ss1s1 As Collection(Of PSObject) = shell1s1.Invoke()

            Label334.Text = ss1s1.Item(2).ToString

            Label334.Text = Replace(Label334.Text, "@{FriendlyName=", "")

            Label334.Text = Replace(Label334.Text, "}", "")

            Dim ps0s1 As New PSCommand()

            ps0s1.AddScript("Get-PhysicalDisk | select BusType")

            Dim shell0s1 As PowerShell = PowerShell.Create()

            shell0s1.Commands = ps0s1

            Dim ss0s1 As Collection(Of PSObject) = shell0s1.Invoke()

            Label335.Text = ss0s1.Item(2).ToString

            Label335.Text = Replace(Label335.Text, "BusType=", "")

            Label335.Text = Replace(Label335.Text, "@", "")

            Label335.Text = Replace(Label335.Text, "{", "")

            Label335.Text = Replace(Label335.Text, "}", "")

            Dim ps0as1 As New PSCommand()

            ps0as1.AddScript("Get-PhysicalDisk | select MediaType")

            Dim shell0as1 As PowerShell = PowerShell.Create()

            shell0as1.Commands = ps0as1

            Dim ss0as1 As Collection(Of PSObject) = shell0as1.Invoke()

            Label336.Text = ss0as1.Item(2).ToString

            Label336.Text = Replace(Label336.Text, "MediaType=", "")

            Label336.Text = Replace(Label336.Text, "@", "")

            Label336.Text = Replace(Label336.Text, "{", "")

            Label336.Text = Replace(Label336.Text, "}", "")

            Dim ps0bs1 As New PSCommand()

            ps0bs1.AddScript("Get-PhysicalDisk | select Healthstatus")

            Dim shell0bs1 As PowerShell = PowerShell.Create()

            shell0bs1.Commands = ps0bs1

            Dim ss0bs1 As Collection(Of PSObject) = shell0bs1.Invoke()

            Label337.Text = ss0bs1.Item(2).ToString

            Label337.Text = Replace(Label337.Text, "HealthStatus=", "")

            Label337.Text = Replace(Label337.Text, "@", "")

            Label337.Text = Replace(Label337.Text, "{", "")

            Label337.Text = Replace(Label337.Text, "}", "")

            Dim ps0a1s1 As New PSCommand()

            ps0a1s1.AddScript("Get-PhysicalDisk | select DeviceID")

            Dim shell0a1s1 As PowerShell = PowerShell.Create()

            shell0a1s1.Commands = ps0a1s1

            Dim ss0a1s1 As Collection(Of PSObject) = shell0a1s1.Invoke()

            Label268.Text = ss0a1s1.Item(2).ToString

            Label268.Text = Replace(Label268.Text, "@", "")

            Label268.Text = Replace(Label268.Text, "{", "")

            Label268.Text = Replace(Label268.Text, "}", "")

            If Label334.Text = "" Then

                Label340.Text = ""

                Label341.Text = ""

                Label342.Text = ""

                Label343.Text = ""

                ' Third disk missing: slots 2 to 5 are cleared. Stages 3 and 4 follow the same
                ' rule for their own slots and every later one.
                ProgressBar1.Value = 50

            Else
                WritePrivateProfileString("MAIN", "DHID2_DeviceID", Label268.Text, Label1.Text)

                WritePrivateProfileString("MAIN", "DHID2_BusType", Label335.Text, Label1.Text)

                WritePrivateProfileString("MAIN", "DHID2_MediaType", Label336.Text, Label1.Text)

                Label340.Text = Label334.Text & " | " & Label335.Text & " | " & Label336.Text & " | " & Label337.Text & " | " & Label268.Text
                Label340.Left = (Label340.Parent.Width \ 2) - (Label340.Width \ 2)

                ProgressBar1.Value = 50
                ' Reuses the outer i; a match sets Label6, which Button3_Click reads as slot 2's
                ' device index.
                For i = 0 To 10

                    Dim criteria As String = String.Format("DeviceID={0}", i)

                    If Label340.Text.IndexOf(criteria, StringComparison.OrdinalIgnoreCase) >= 0 Then

                        Label6.Text = i.ToString

                        Exit For

                    End If

                Next

                Button3_Click(Button3, EventArgs.Empty)

                Dim SetupProcesses2 As Process() = Process.GetProcessesByName("SetupIXRORIO")

                Dim SetupCount2 As Integer = SetupProcesses2.Count

                If SetupCount2 > 0 Then

                    'Actions if open
                    Me.Close()

                Else

                End If

                Dim MainAppProcesses2 As Process() = Process.GetProcessesByName("Northwind Tech Help")

                Dim MainAppCount2 As Integer = MainAppProcesses2.Count

                If MainAppCount2 > 0 Then

                    'Actions if open

                Else

                    Me.Close()

                End If

                Label334.Text = ""

                Label335.Text = ""

                Label336.Text = ""

                Label337.Text = ""

                Dim ps1s2 As New PSCommand()

                ps1s2.AddScript("Get-PhysicalDisk | select Friendlyname")

                Dim shell1s2 As PowerShell = PowerShell.Create()

                shell1s2.Commands = ps1s2

                Dim ss1s2 As Collection(Of PSObject) = shell1s2.Invoke()

                ' Item(3) is the fourth disk in each of this stage's five listings.
                Label334.Text = ss1s2.Item(3).ToString

                Label334.Text = Replace(Label334.Text, "@{FriendlyName=", "")

                Label334.Text = Replace(Label334.Text, "}", "")

                Dim ps0s2 As New PSCommand()

                ps0s2.AddScript("Get-PhysicalDisk | select BusType")

                Dim shell0s2 As PowerShell = PowerShell.Create()

                shell0s2.Commands = ps0s2

                Dim ss0s2 As Collection(Of PSObject) = shell0s2.Invoke()

                Label335.Text = ss0s2.Item(3).ToString

                Label335.Text = Replace(Label335.Text, "BusType=", "")

                Label335.Text = Replace(Label335.Text, "@", "")

                Label335.Text = Replace(Label335.Text, "{", "")

                Label335.Text = Replace(Label335.Text, "}", "")

                Dim ps0as2 As New PSCommand()

                ps0as2.AddScript("Get-PhysicalDisk | select MediaType")

                Dim shell0as2 As PowerShell = PowerShell.Create()

                shell0as2.Commands = ps0as2

                Dim ss0as2 As Collection(Of PSObject) = shell0as2.Invoke()

                Label336.Text = ss0as2.Item(3).ToString

                Label336.Text = Replace(Label336.Text, "MediaType=", "")

                Label336.Text = Replace(Label336.Text, "@", "")

                Label336.Text = Replace(Label336.Text, "{", "")

                Label336.Text = Replace(Label336.Text, "}", "")

                Dim ps0bs2 As New PSCommand()

                ps0bs2.AddScript("Get-PhysicalDisk | select Healthstatus")

                Dim shell0bs2 As PowerShell = PowerShell.Create()

                shell0bs2.Commands = ps0bs2

                Dim ss0bs2 As Collection(Of PSObject) = shell0bs2.Invoke()

                Label337.Text = ss0bs2.Item(3).ToString

                Label337.Text = Replace(Label337.Text, "HealthStatus=", "")

                Label337.Text = Replace(Label337.Text, "@", "")

                Label337.Text = Replace(Label337.Text, "{", "")

                Label337.Text = Replace(Label337.Text, "}", "")

                Dim ps0a1s2 As New PSCommand()

                ps0a1s2.AddScript("Get-PhysicalDisk | select DeviceID")

                Dim shell0a1s2 As PowerShell = PowerShell.Create()

                shell0a1s2.Commands = ps0a1s2

                Dim ss0a1s2 As Collection(Of PSObject) = shell0a1s2.Invoke()

                Label268.Text = ss0a1s2.Item(3).ToString

                Label268.Text = Replace(Label268.Text, "@", "")

                Label268.Text = Replace(Label268.Text, "{", "")

                Label268.Text = Replace(Label268.Text, "}", "")

                If Label334.Text = "" Then

                    Label341.Text = ""

                    Label342.Text = ""

                    Label343.Text = ""

                    ProgressBar1.Value = 67

                Else
                    WritePrivateProfileString("MAIN", "DHID3_DeviceID", Label268.Text, Label1.Text)

                    WritePrivateProfileString("MAIN", "DHID3_BusType", Label335.Text, Label1.Text)

                    WritePrivateProfileString("MAIN", "DHID3_MediaType", Label336.Text, Label1.Text)

                    Label341.Text = Label334.Text & " | " & Label335.Text & " | " & Label336.Text & " | " & Label337.Text & " | " & Label268.Text
                    Label341.Left = (Label341.Parent.Width \ 2) - (Label341.Width \ 2)

                    ProgressBar1.Value = 67
                    For i = 0 To 10

                        Dim criteria As String = String.Format("DeviceID={0}", i)

                        If Label341.Text.IndexOf(criteria, StringComparison.OrdinalIgnoreCase) >= 0 Then

                            Label7.Text = i.ToString

                            Exit For

                        End If

                    Next

                    Button4_Click(Button4, EventArgs.Empty)

                    Dim SetupProcesses3 As Process() = Process.GetProcessesByName("SetupIXRORIO")

                    Dim SetupCount3 As Integer = SetupProcesses3.Count

                    If SetupCount3 > 0 Then

                        'Actions if open
                        Me.Close()

                    Else

                    End If

                    Dim MainAppProcesses3 As Process() = Process.GetProcessesByName("Northwind Tech Help")

                    Dim MainAppCount3 As Integer = MainAppProcesses3.Count

                    If MainAppCount3 > 0 Then

                        'Actions if open

                    Else

                        Me.Close()

                    End If

                    Label334.Text = ""

                    Label335.Text = ""

                    Label336.Text = ""

                    Label337.Text = ""

                    Dim ps1s3 As New PSCommand()

                    ps1s3.AddScript("Get-PhysicalDisk | select Friendlyname")

                    Dim shell1s3 As PowerShell = PowerShell.Create()

                    shell1s3.Commands = ps1s3

                    Dim ss1s3 As Collection(Of PSObject) = shell1s3.Invoke()

                    ' Item(4) is the fifth disk in each of this stage's five listings.
                    Label334.Text = ss1s3.Item(4).ToString

                    Label334.Text = Replace(Label334.Text, "@{FriendlyName=", "")

                    Label334.Text = Replace(Label334.Text, "}", "")

                    Dim ps0s3 As New PSCommand()

                    ps0s3.AddScript("Get-PhysicalDisk | select BusType")

                    Dim shell0s3 As PowerShell = PowerShell.Create()

                    shell0s3.Commands = ps0s3

                    Dim ss0s3 As Collection(Of PSObject) = shell0s3.Invoke()

                    Label335.Text = ss0s3.Item(4).ToString

                    Label335.Text = Replace(Label335.Text, "BusType=", "")

                    Label335.Text = Replace(Label335.Text, "@", "")

                    Label335.Text = Replace(Label335.Text, "{", "")

                    Label335.Text = Replace(Label335.Text, "}", "")

                    Dim ps0as3 As New PSCommand()

                    ps0as3.AddScript("Get-PhysicalDisk | select MediaType")

                    Dim shell0as3 As PowerShell = PowerShell.Create()

                    shell0as3.Commands = ps0as3

                    Dim ss0as3 As Collection(Of PSObject) = shell0as3.Invoke()

                    Label336.Text = ss0as3.Item(4).ToString

                    Label336.Text = Replace(Label336.Text, "MediaType=", "")

                    Label336.Text = Replace(Label336.Text, "@", "")

                    Label336.Text = Replace(Label336.Text, "{", "")

                    Label336.Text = Replace(Label336.Text, "}", "")

                    Dim ps0bs3 As New PSCommand()

                    ps0bs3.AddScript("Get-PhysicalDisk | select Healthstatus")

                    Dim shell0bs3 As PowerShell = PowerShell.Create()

                    shell0bs3.Commands = ps0bs3

                    Dim ss0bs3 As Collection(Of PSObject) = shell0bs3.Invoke()

                    Label337.Text = ss0bs3.Item(4).ToString

                    Label337.Text = Replace(Label337.Text, "HealthStatus=", "")

                    Label337.Text = Replace(Label337.Text, "@", "")

                    Label337.Text = Replace(Label337.Text, "{", "")

                    Label337.Text = Replace(Label337.Text, "}", "")

                    Dim ps0a1s3 As New PSCommand()

                    ps0a1s3.AddScript("Get-PhysicalDisk | select DeviceID")

                    Dim shell0a1s3 As PowerShell = PowerShell.Create()

                    shell0a1s3.Commands = ps0a1s3

                    Dim ss0a1s3 As Collection(Of PSObject) = shell0a1s3.Invoke()

                    Label268.Text = ss0a1s3.Item(4).ToString

                    Label268.Text = Replace(Label268.Text, "@", "")

                    Label268.Text = Replace(Label268.Text, "{", "")

                    Label268.Text = Replace(Label268.Text, "}", "")

                    If Label334.Text = "" Then

                        Label342.Text = ""

                        Label343.Text = ""

                        ProgressBar1.Value = 83

                    Else
                        WritePrivateProfileString("MAIN", "DHID4_DeviceID", Label268.Text, Label1.Text)

                        WritePrivateProfileString("MAIN", "DHID4_BusType", Label335.Text, Label1.Text)

                        WritePrivateProfileString("MAIN", "DHID4_MediaType", Label336.Text, Label1.Text)

                        Label342.Text = Label334.Text & " | " & Label335.Text & " | " & Label336.Text & " | " & Label337.Text & " | " & Label268.Text
                        Label342.Left = (Label342.Parent.Width \ 2) - (Label342.Width \ 2)

                        ProgressBar1.Value = 83
                        For i = 0 To 10

                            Dim criteria As String = String.Format("DeviceID={0}", i)

                            If Label342.Text.IndexOf(criteria, StringComparison.OrdinalIgnoreCase) >= 0 Then

                                Label8.Text = i.ToString

                                Exit For

                            End If

                        Next

                        Button5_Click(Button5, EventArgs.Empty)

                        Dim SetupProcesses5 As Process() = Process.GetProcessesByName("SetupIXRORIO")

                        Dim SetupCount5 As Integer = SetupProcesses5.Count

                        If SetupCount5 > 0 Then

                            'Actions if open
                            Me.Close()

                        Else

                        End If

                        Dim MainAppProcesses5 As Process() = Process.GetProcessesByName("Northwind Tech Help")

                        Dim MainAppCount5 As Integer = MainAppProcesses5.Count

                        If MainAppCount5 > 0 Then

                            'Actions if open

                        Else

                            Me.Close()

                        End If

                        Label334.Text = ""

                        Label335.Text = ""

                        Label336.Text = ""

                        Label337.Text = ""

                        Dim ps1s4 As New PSCommand()

                        ps1s4.AddScript("Get-PhysicalDisk | select Friendlyname")

                        Dim shell1s4 As PowerShell = PowerShell.Create()

                        shell1s4.Commands = ps1s4

                        Dim ss1s4 As Collection(Of PSObject) = shell1s4.Invoke()

                        ' Item(5) is the sixth and last disk index this handler examines; any
                        ' further disks are ignored.
                        Label334.Text = ss1s4.Item(5).ToString

                        Label334.Text = Replace(Label334.Text, "@{FriendlyName=", "")

                        Label334.Text = Replace(Label334.Text, "}", "")

                        Dim ps0s4 As New PSCommand()

                        ps0s4.AddScript("Get-PhysicalDisk | select BusType")

                        Dim shell0s4 As PowerShell = PowerShell.Create()

                        shell0s4.Commands = ps0s4

                        Dim ss0s4 As Collection(Of PSObject) = shell0s4.Invoke()

                        Label335.Text = ss0s4.Item(5).ToString

                        Label335.Text = Replace(Label335.Text, "BusType=", "")

                        Label335.Text = Replace(Label335.Text, "@", "")

                        Label335.Text = Replace(Label335.Text, "{", "")

                        Label335.Text = Replace(Label335.Text, "}", "")

                        Dim ps0as4 As New PSCommand()

                        ps0as4.AddScript("Get-PhysicalDisk | select MediaType")

                        Dim shell0as4 As PowerShell = PowerShell.Create()

                        shell0as4.Commands = ps0as4

                        Dim ss0as4 As Collection(Of PSObject) = shell0as4.Invoke()

                        Label336.Text = ss0as4.Item(5).ToString

                        Label336.Text = Replace(Label336.Text, "MediaType=", "")

                        Label336.Text = Replace(Label336.Text, "@", "")

                        Label336.Text = Replace(Label336.Text, "{", "")

                        Label336.Text = Replace(Label336.Text, "}", "")

                        Dim ps0bs4 As New PSCommand()

                        ps0bs4.AddScript("Get-PhysicalDisk | select Healthstatus")

                        Dim shell0bs4 As PowerShell = PowerShell.Create()

                        shell0bs4.Commands = ps0bs4

                        Dim ss0bs4 As Collection(Of PSObject) = shell0bs4.Invoke()

                        Label337.Text = ss0bs4.Item(5).ToString

                        Label337.Text = Replace(Label337.Text, "HealthStatus=", "")

                        Label337.Text = Replace(Label337.Text, "@", "")

                        Label337.Text = Replace(Label337.Text, "{", "")

                        Label337.Text = Replace(Label337.Text, "}", "")

                        Dim ps0a1s4 As New PSCommand()

                        ps0a1s4.AddScript("Get-PhysicalDisk | select DeviceID")

                        Dim shell0a1s4 As PowerShell = PowerShell.Create()

                        shell0a1s4.Commands = ps0a1s4

                        Dim ss0a1s4 As Collection(Of PSObject) = shell0a1s4.Invoke()

                        Label268.Text = ss0a1s4.Item(5).ToString

                        Label268.Text = Replace(Label268.Text, "@", "")

                        Label268.Text = Replace(Label268.Text, "{", "")

                        Label268.Text = Replace(Label268.Text, "}", "")

                        ' No deeper stage follows, so only Label343 is cleared when the sixth disk
                        ' is absent.
                        If Label334.Text = "" Then

                            Label343.Text = ""

                        Else
                            WritePrivateProfileString("MAIN", "DHID5_DeviceID", Label268.Text, Label1.Text)

                            WritePrivateProfileString("MAIN", "DHID5_BusType", Label335.Text, Label1.Text)

                            WritePrivateProfileString("MAIN", "DHID5_MediaType", Label336.Text, Label1.Text)

                            Label343.Text = Label334.Text & " | " & Label335.Text & " | " & Label336.Text & " | " & Label337.Text & " | " & Label268.Text
                            Label343.Left = (Label343.Parent.Width \ 2) - (Label343.Width \ 2)

                        End If

                        ' Runs whether or not a sixth disk was found. Against an empty line no
                        ' criteria match, and Label9 keeps its earlier text.
                        For i = 0 To 10

                            Dim criteria As String = String.Format("DeviceID={0}", i)

                            If Label343.Text.IndexOf(criteria, StringComparison.OrdinalIgnoreCase) >= 0 Then

                                Label9.Text = i.ToString

                                Exit For

                            End If

                        Next

                        Button6_Click(Button6, EventArgs.Empty)

                    End If

                End If

            End If

        End If

        ' Reaching 100 is the signal Timer2 polls for before Timer3 writes the DH_ keys and closes
        ' the form.
        ProgressBar1.Value = 100

    End Sub
    ''' <summary>
    ''' Sizes and places the form, locates the INI file, applies the theme, clears the DH_ keys and
    ''' starts Timer1. Timer1's first tick then starts the scan once loading has finished.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fixed size; the slide-in position below is computed from this height and width.
        Size = New System.Drawing.Size(336, 127)

        Me.Visible = True

        ' Starts with the form's left edge at the right edge of the working area and its bottom on
        ' the working area's bottom. Example: with a 1920-pixel-wide working area and a 336-pixel
        ' form, the loop runs 336 times and stops at X = 1584.
        Dim X As Integer = Screen.PrimaryScreen.WorkingArea.Width

        Dim Y As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.Height

        ' Moves one pixel per pass. It ends because X starts above the target and only decreases.
        Do Until X = Screen.PrimaryScreen.WorkingArea.Width - Me.Width

            X -= 1

            Me.Location = New Point(X, Y)

        Loop

        ' Reads the all-users application data folder from the registry. The INI path in Label1 is
        ' built under this folder, and every INI call in the form passes Label1.Text.
        Dim AllUsersProfile = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)

        Label1.Text = AllUsersProfile & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini"

        ' "ON" selects the dark colors. Any other value, including the "None" default for a
        ' missing key, selects light.
        Label3.Text = ReadINI("MAIN", "DARKMODE", Label1.Text)

        If Label3.Text = "ON" Then

            Me.BackColor = System.Drawing.Color.FromArgb(43, 43, 43)

            Label333.BackColor = System.Drawing.Color.FromArgb(43, 43, 43)

            Label333.ForeColor = Color.White

        Else

            Me.BackColor = System.Drawing.Color.White

            Label333.BackColor = System.Drawing.Color.White

            Label333.ForeColor = Color.Black

        End If

        ' Blanks DH_0 to DH_5 before scanning so entries from an earlier run do not remain while
        ' this run is in progress or if it does not reach Timer3.
        WritePrivateProfileString("MAIN", "DH_0", "", Label1.Text)

        WritePrivateProfileString("MAIN", "DH_1", "", Label1.Text)

        WritePrivateProfileString("MAIN", "DH_2", "", Label1.Text)

        WritePrivateProfileString("MAIN", "DH_3", "", Label1.Text)

        WritePrivateProfileString("MAIN", "DH_4", "", Label1.Text)

        WritePrivateProfileString("MAIN", "DH_5", "", Label1.Text)

        ' Starting the scan from a timer tick lets Load return first, so the scan runs from the
        ' message loop after the form is shown.
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Starts the scan once. The counter in Label269 is incremented through number-to-text
    ''' conversion, and at 1 or more the timer is switched off and the counter reset before
    ''' Button158_Click is called, so later ticks do not start the scan again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Label269.Text += 1

        ' Select Case compares the label text numerically here, because Is >= 1 gives the
        ' comparison an integer operand.
        Select Case Label269.Text

            Case Is >= 1

                Timer1.Enabled = False

                Label269.Text = "0"

                Button158_Click(Button158, EventArgs.Empty)

        End Select


    End Sub

    ''' <summary>
    ''' Polls the progress bar. The value 100 is set only at the end of Button158_Click, so Timer3
    ''' is enabled only after the whole scan, including every ButtonN_Click, has run.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If ProgressBar1.Value = 100 Then

            Timer2.Enabled = False

            Timer3.Enabled = True

        Else

        End If

    End Sub

    ''' <summary>
    ''' Waits a further tick, then gathers every slot line that carries a drive path, sorts the
    ''' lines by that path, writes them to DH_0 upward, blanks the unused keys and closes the form.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Label2.Text += 1
        Dim tickValue As Integer
        ' Label2's text is incremented as a number; TryParse guards the Integer.Parse that
        ' follows.
        If Integer.TryParse(Label2.Text, tickValue) Then
            Select Case Integer.Parse(Label2.Text)
                ' Counting up from "0", the second tick passes this test.
                Case Is > 1
                    Timer3.Enabled = False
                    Label2.Text = "0"
                    ' The six slot labels in scan order. Empty lines and lines whose "DeviceId=n"
                    ' was never replaced by a letter are skipped below.
                    Dim drives() As Label = New Label() {Label338, Label339, Label340, Label341, Label342, Label343}
                    Dim drvList As New List(Of Tuple(Of String, String))
                    ' Matches the first letter, colon and backslash in the line. Such a path
                    ' exists only after a ButtonN_Click replaced "DeviceId=n".
                    Dim pathRegex As New Regex("[A-Z]:\\", RegexOptions.IgnoreCase)
                    For Each drv In drives
                        If Not String.IsNullOrWhiteSpace(drv.Text) Then
                            Dim foundMatch As Match = pathRegex.Match(drv.Text)
                            If foundMatch.Success Then
                                drvList.Add(Tuple.Create(foundMatch.Value, drv.Text))
                            End If
                        End If
                    Next
                    ' Sorts by the matched path text, so "C:\" comes before "E:\" whichever slot
                    ' produced it. Example: slot 0 holds "E:\" and slot 2 holds "C:\"; DH_0 gets
                    ' the slot 2 line, DH_1 the slot 0 line, and DH_2 to DH_5 are blanked.
                    drvList = drvList.OrderBy(Function(t) t.Item1).ToList
                    ' DH_ numbering follows the sorted position, not the DHIDn scan position used
                    ' in Button158_Click.
                    For i = 0 To drvList.Count - 1
                        Dim searchStr = $"DH_{i}"
                        WritePrivateProfileString("MAIN", searchStr, drvList(i).Item2, Label1.Text)
                    Next
                    ' Blanks the remaining keys up to DH_5. When all six slots matched,
                    ' drvList.Count is 6 and this loop does not run.
                    For i = drvList.Count To 5
                        Dim searchStr = $"DH_{i}"
                        WritePrivateProfileString("MAIN", searchStr, "", Label1.Text)
                    Next
                    ' The INI file already holds the sorted result when the form closes.
                    Me.Close()
            End Select
        End If
    End Sub



    ''' <summary>
    ''' Runs on Timer4's own schedule and applies the same process checks as Button158_Click. It
    ''' closes the form if a process named SetupIXRORIO is running or if no process with the second
    ''' name is running. On Error Resume Next keeps a failed process query from raising an error on
    ''' the tick.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        On Error Resume Next

        Dim SetupProcesses As Process() = Process.GetProcessesByName("SetupIXRORIO")

        Dim SetupCount As Integer = SetupProcesses.Count

        If SetupCount > 0 Then

            'Actions if open
            Me.Close()

        Else

        End If

        Dim MainAppProcesses As Process() = Process.GetProcessesByName("Northwind Tech Help")

        Dim MainAppCount As Integer = MainAppProcesses.Count

        If MainAppCount > 0 Then

            'Actions if open

        Else

            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Re-reads DARKMODE on every tick, so a change to the INI file takes effect while the form is
    ''' open. The color rules match Form1_Load.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        Label3.Text = ReadINI("MAIN", "DARKMODE", Label1.Text)

        If Label3.Text = "ON" Then

            Me.BackColor = System.Drawing.Color.FromArgb(43, 43, 43)

            Label333.BackColor = System.Drawing.Color.FromArgb(43, 43, 43)

            Label333.ForeColor = Color.White

        Else

            Me.BackColor = System.Drawing.Color.White

            Label333.BackColor = System.Drawing.Color.White

            Label333.ForeColor = Color.Black

        End If

    End Sub

    ''' <summary>
    ''' Reads the shell property System.Volume.BitLockerProtection for a path such as "C:" through
    ''' the Windows API Code Pack. Any failure, including a path the shell cannot parse or a
    ''' property whose type does not fit the cast, returns Nothing. Callers compare the result with
    ''' 1, and Nothing = 1 is not True, so a failure counts as not encrypted.
    ''' </summary>
    Private Function GetBitLockerStatus(drivePath As String) As Integer?
        Try
            Dim shellObj = ShellObject.FromParsingName(drivePath)
            ' DirectCast fails unless the property is exposed as a nullable Integer; the Catch
            ' below turns that failure into Nothing.
            Dim bitLockerProperty = DirectCast(shellObj.Properties.GetProperty("System.Volume.BitLockerProtection"), ShellProperty(Of Integer?))
            Return bitLockerProperty.Value
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Maps a device index to the letter of its first lettered volume by following WMI from
    ''' Win32_DiskDrive to Win32_DiskPartition to Win32_LogicalDisk. Example: index 0 targets
    ''' "\\.\PHYSICALDRIVE0"; if its first partition has no letter and its second is C:, the first
    ''' inner loop yields nothing and "C:" is returned.
    ''' </summary>
    Private Function GetDriveLetterFromPhysicalDrive(deviceIndex As Integer) As String
        Dim targetPath As String = "\\.\PHYSICALDRIVE" & deviceIndex.ToString

        Dim diskSearcher As New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        For Each disk As ManagementObject In diskSearcher.Get()
            ' The Nothing check avoids calling ToString on a disk with no DeviceID value.
            If disk("DeviceID") IsNot Nothing AndAlso disk("DeviceID").ToString = targetPath Then
                Dim partitions = disk.GetRelated("Win32_DiskPartition")
                For Each part As ManagementObject In partitions
                    Dim logicalDisks = part.GetRelated("Win32_LogicalDisk")
                    For Each logicalDisk As ManagementObject In logicalDisks
                        ' Returns the first logical disk found, so a disk with several lettered
                        ' volumes reports only the first one WMI lists.
                        Return logicalDisk("DeviceID").ToString
                    Next
                Next
            End If
        Next

        ' "" means no matching disk or no lettered volume; callers treat it as the cue to try the
        ' storage-spaces route.
        Return ""
    End Function


    ''' <summary>
    ''' Resolves slot 0, called from Button158_Click after Label4 holds the device index. It finds
    ''' the letter, stores it in Label10, swaps it into Label338 in place of "DeviceId=n", and
    ''' appends " | Encrypted" when the BitLocker status is 1. Button2_Click to Button6_Click do the
    ''' same for slots 1 to 5 with their own labels.
    ''' </summary>
    Private Sub button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Label4's text is converted to Integer at the call. Text that is not a number,
            ' including "", raises an error that the Catch below absorbs, which leaves the slot
            ' line unchanged.
            Dim driveLetter As String = GetDriveLetterFromPhysicalDrive(Label4.Text)

            If driveLetter <> "" Then
                Label10.Text = driveLetter
            Else
                ' With no WMI letter, the fallback sets Label10 and appends " RAID" only when it
                ' finds a letter. Otherwise Label10 keeps its earlier text, and that text is used
                ' in the replacement below.
                Button8_Click(Button8, EventArgs.Empty)
            End If

            ' Example: "Disk A | NVMe | SSD | Healthy | DeviceId=0" becomes "Disk A | NVMe | SSD |
            ' Healthy | C:\". Timer3 finds drives only through this path.
            Label338.Text = Label338.Text.Replace("DeviceId=" & Label4.Text, Label10.Text & "\")

            ' Label10 holds text such as "C:" with no backslash, and that is the form passed to
            ' the shell lookup.
            Dim drivePath = Label10.Text
            Dim status = GetBitLockerStatus(drivePath)

            ' Only an explicit 1 adds the marker; Nothing from a failed lookup does not.
            If status = 1 Then
                Label338.Text &= " | Encrypted"
            Else
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Runs a separate powershell process that walks virtual disks through to their volumes and
    ''' lists their DriveLetter values, then returns the first line that is a single letter with ":"
    ''' added. Example: output lines "DriveLetter", "-----------", "E" give "E:", because the header
    ''' and dashes fail the one-letter test. Nothing ties the result to a device index, so every
    ''' slot that falls back receives the same first letter.
    ''' </summary>
    Public Function GetDriveLetterFromStorageSpaces() As String
        Try
            Dim psi As New ProcessStartInfo("powershell", "-Command ""Get-VirtualDisk | Get-Disk | Get-Partition | Get-Volume | Select-Object DriveLetter""")
            psi.RedirectStandardOutput = True
            ' Output redirection requires UseShellExecute to be False.
            psi.UseShellExecute = False
            psi.CreateNoWindow = True

            Dim proc As Process = Process.Start(psi)
            ' Reads all output before WaitForExit. Waiting first could stall if the child process
            ' blocked on a full output pipe.
            Dim output As String = proc.StandardOutput.ReadToEnd()
            proc.WaitForExit()

            ' Splits on Environment.NewLine. RemoveEmptyEntries drops blank lines, and lines
            ' holding only spaces fail the length test after Trim.
            Dim lines() As String = output.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

            For Each line As String In lines
                Dim trimmed As String = line.Trim()
                ' Volumes without a letter print no letter, so only lettered volumes can match.
                If trimmed.Length = 1 AndAlso Char.IsLetter(trimmed(0)) Then
                    Return trimmed & ":"
                End If
            Next

        Catch ex As Exception
            ' The error is written only to debug output; the caller just sees "".
            Debug.WriteLine("PowerShell error: " & ex.Message)
        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Slot 1 counterpart of button1_Click: Label5 holds the index, Label11 the letter and Label339
    ''' the line, with Button9 as fallback.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            Dim driveLetter As String = GetDriveLetterFromPhysicalDrive(Label5.Text)

            If driveLetter <> "" Then
                Label11.Text = driveLetter
            Else
                Button9_Click(Button9, EventArgs.Empty)
            End If

            ' Example: "... | DeviceId=1" becomes "... | D:\" when Label11 holds "D:".
            Label339.Text = Label339.Text.Replace("DeviceId=" & Label5.Text, Label11.Text & "\")

            Dim drivePath = Label11.Text
            Dim status = GetBitLockerStatus(drivePath)

            If status = 1 Then
                Label339.Text &= " | Encrypted"
            Else
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Slot 2 counterpart of button1_Click: Label6 holds the index, Label12 the letter and Label340
    ''' the line, with Button10 as fallback.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            Dim driveLetter As String = GetDriveLetterFromPhysicalDrive(Label6.Text)

            If driveLetter <> "" Then
                Label12.Text = driveLetter
            Else
                Button10_Click(Button10, EventArgs.Empty)
            End If

            Label340.Text = Label340.Text.Replace("DeviceId=" & Label6.Text, Label12.Text & "\")

            Dim drivePath = Label12.Text
            Dim status = GetBitLockerStatus(drivePath)

            If status = 1 Then
                Label340.Text &= " | Encrypted"
            Else
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Slot 3 counterpart of button1_Click: Label7 holds the index, Label13 the letter and Label341
    ''' the line, with Button11 as fallback.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Dim driveLetter As String = GetDriveLetterFromPhysicalDrive(Label7.Text)

            If driveLetter <> "" Then
                Label13.Text = driveLetter
            Else
                Button11_Click(Button11, EventArgs.Empty)
            End If

            Label341.Text = Label341.Text.Replace("DeviceId=" & Label7.Text, Label13.Text & "\")

            Dim drivePath = Label13.Text
            Dim status = GetBitLockerStatus(drivePath)

            If status = 1 Then
                Label341.Text &= " | Encrypted"
            Else
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Slot 4 counterpart of button1_Click: Label8 holds the index, Label14 the letter and Label342
    ''' the line, with Button12 as fallback.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Try
            Dim driveLetter As String = GetDriveLetterFromPhysicalDrive(Label8.Text)

            If driveLetter <> "" Then
                Label14.Text = driveLetter
            Else
                Button12_Click(Button12, EventArgs.Empty)
            End If

            Label342.Text = Label342.Text.Replace("DeviceId=" & Label8.Text, Label14.Text & "\")

            Dim drivePath = Label14.Text
            Dim status = GetBitLockerStatus(drivePath)

            If status = 1 Then
                Label342.Text &= " | Encrypted"
            Else
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Slot 5 counterpart of button1_Click: Label9 holds the index, Label15 the letter and Label343
    ''' the line, with Button13 as fallback.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Try
            Dim driveLetter As String = GetDriveLetterFromPhysicalDrive(Label9.Text)

            If driveLetter <> "" Then
                Label15.Text = driveLetter
            Else
                Button13_Click(Button13, EventArgs.Empty)
            End If

            Label343.Text = Label343.Text.Replace("DeviceId=" & Label9.Text, Label15.Text & "\")

            Dim drivePath = Label15.Text
            Dim status = GetBitLockerStatus(drivePath)

            If status = 1 Then
                Label343.Text &= " | Encrypted"
            Else
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Storage-space fallback for slot 0. " RAID" is appended while "DeviceId=n" is still in the
    ''' line, so the caller's replacement afterwards still matches.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim result As String = GetDriveLetterFromStorageSpaces()
        If result <> "" Then
            Label10.Text = result
            ' The letter label turns black only when a storage-space letter was found; otherwise
            ' its color is left as it was.
            Label10.ForeColor = Color.Black
            Label338.Text &= " RAID"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Storage-space fallback for slot 1, setting Label11 and appending " RAID" to Label339 before
    ''' Button2_Click does its replacement.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim result As String = GetDriveLetterFromStorageSpaces()
        If result <> "" Then
            Label11.Text = result
            Label11.ForeColor = Color.Black
            Label339.Text &= " RAID"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Storage-space fallback for slot 2, setting Label12 and appending " RAID" to Label340 before
    ''' Button3_Click does its replacement.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim result As String = GetDriveLetterFromStorageSpaces()
        If result <> "" Then
            Label12.Text = result
            Label12.ForeColor = Color.Black
            Label340.Text &= " RAID"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Storage-space fallback for slot 3, setting Label13 and appending " RAID" to Label341 before
    ''' Button4_Click does its replacement.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim result As String = GetDriveLetterFromStorageSpaces()
        If result <> "" Then
            Label13.Text = result
            Label13.ForeColor = Color.Black
            Label341.Text &= " RAID"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Storage-space fallback for slot 4, setting Label14 and appending " RAID" to Label342 before
    ''' Button5_Click does its replacement.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim result As String = GetDriveLetterFromStorageSpaces()
        If result <> "" Then
            Label14.Text = result
            Label14.ForeColor = Color.Black
            Label342.Text &= " RAID"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Storage-space fallback for slot 5, setting Label15 and appending " RAID" to Label343 before
    ''' Button6_Click does its replacement.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim result As String = GetDriveLetterFromStorageSpaces()
        If result <> "" Then
            Label15.Text = result
            Label15.ForeColor = Color.Black
            Label343.Text &= " RAID"
        Else
        End If
    End Sub
End Class
