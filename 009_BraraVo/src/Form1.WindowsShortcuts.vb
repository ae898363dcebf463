Imports Microsoft.Win32
Imports System.IO
Imports System.Security.AccessControl
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProgressBar11 As ProgressBar
    Friend WithEvents ProgressBar10 As ProgressBar
    Friend WithEvents Button106 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents Button33 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents Button30 As Button
    Friend WithEvents Button34 As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents Timer10 As System.Windows.Forms.Timer
    Friend WithEvents Timer11 As System.Windows.Forms.Timer
    Friend WithEvents Timer12 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar3 As ProgressBar

#Region "Settings"

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Try
            Process.Start("ms-settings:windowsupdate")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Try
            Process.Start("ms-settings:activation")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Try
            Process.Start("ms-settings:recovery")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Try
            Process.Start("ms-settings:personalization-start")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Try
            Process.Start("ms-settings:taskbar")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Try
            Process.Start("windowsdefender:")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Try
            Process.Start("ms-settings:")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Shell("control.exe", vbNormalFocus)
    End Sub

    Private Sub Form1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            Dim p() As Process = Process.GetProcessesByName("Northwind Tech Desk")
            If p.Count > 0 Then
                Process.Start(Application.StartupPath & "\Northwind Tech Desk.exe")
                Dim path7 As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "\Northwind Downloads"
                DeleteDirectory(path7)
            End If
            Dim path As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "\Northwind Downloads"
            DeleteDirectory(path)
        Catch ex As Exception
            Application.Exit()
        End Try
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Try
            Process.Start("ms-settings:defaultapps")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Try
            Process.Start("ms-settings:printers")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Try
            Process.Start("ms-settings:about")
        Catch ex As Exception
            MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Shell("control.exe /name Microsoft.AutoPlay", vbNormalFocus)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Shell("control /name Microsoft.CredentialManager", vbNormalFocus)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim p() As Process = Process.GetProcessesByName("SetupIXRORIO")
        If p.Count > 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Try
            My.Computer.FileSystem.CreateDirectory(Environ("USERPROFILE") & "\desktop" & "\" & "Driver_Backup" & "\")
            Dim driverBackup As New Process
            driverBackup.StartInfo.FileName = "cmd.exe "
            driverBackup.StartInfo.Arguments = "/c Dism.exe /online /export-driver /destination:""" & Environ("USERPROFILE") & "\desktop" & "\Driver_Backup"""
            driverBackup.StartInfo.Verb = "runas"
            driverBackup.StartInfo.UseShellExecute = True
            driverBackup.Start()
            MessageBox.Show("Your device drivers were backed up to your desktop under the folder Driver-Backup.", "Northwind Tech Desk")
        Catch ex As Exception
            MessageBox.Show("The driver backup could not be started.", "Northwind Tech Desk")
        End Try
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        If Button32.Text = "Downloading" Then Return
        If Label1.Text = "online" Then
            ProgressBar10.Visible = True
            Timer7.Enabled = True
            Button32.Text = "Downloading"
        Else
            MessageBox.Show("Unable to find docs.microsoft.com. Please make sure your device is online.", "Northwind Tech Desk")
        End If
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        Try
            If My.Computer.Network.Ping("www.northwind.example") Then
                Label1.Text = "online"
            Else
                Label1.Text = "offonline"
            End If
        Catch ex As Exception
            Label1.Text = "offonline"
        End Try
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        TextBox50.Text += 1
        If TextBox50.Text = "10" Then
            Call Button33_Click(Button33, System.EventArgs.Empty)
            TextBox50.Text = "0"
        End If
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        On Error Resume Next
        Timer3.Enabled = False
        My.Computer.FileSystem.CreateDirectory(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\")
        Dim URL As String = "https://live.sysinternals.com/autoruns.exe"
        Dim path1 = Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\" & "autoruns.exe"
        Dim Client As New System.Net.WebClient
        AddHandler Client.DownloadProgressChanged, AddressOf Download_ProgressChanged8
        StartPollingWhenDownloaded(Client, ProgressBar10, Timer4, Button32, "Autoruns")
        Client.DownloadFileAsync(New Uri(URL), path1)
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        If ProgressBar10.Value = 100 Then
            Try
                Timer4.Enabled = False
                Button32.Text = "Autoruns"
                Process.Start(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads\autoruns.exe")

            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Sub Download_ProgressChanged8(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        Try
            Me.ProgressBar10.Value = Math.Round(e.BytesReceived / e.TotalBytesToReceive * 100, 0, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub

    Public Sub Download_ProgressChanged9(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        Try
            Me.ProgressBar11.Value = Math.Round(e.BytesReceived / e.TotalBytesToReceive * 100, 0, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub

    Public Sub Download_ProgressChanged10(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        Try
            Me.ProgressBar10.Value = Math.Round(e.BytesReceived / e.TotalBytesToReceive * 100, 0, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub

    Public Sub Download_ProgressChanged11(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        Try
            Me.ProgressBar1.Value = Math.Round(e.BytesReceived / e.TotalBytesToReceive * 100, 0, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub

    Public Sub Download_ProgressChanged12(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        Try
            Me.ProgressBar2.Value = Math.Round(e.BytesReceived / e.TotalBytesToReceive * 100, 0, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The polling timer starts only when the client's download has ended, with the bar at 100, so
    ''' the tool opens once its file is written and closed, also when the server sends no length.
    ''' A failed download gives the button its caption back, so it can be tried again.
    ''' </summary>
    Private Sub StartPollingWhenDownloaded(client As System.Net.WebClient, bar As ProgressBar, poll As System.Windows.Forms.Timer, button As Button, caption As String)
        AddHandler client.DownloadFileCompleted,
            Sub(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
                If e.Error Is Nothing AndAlso Not e.Cancelled Then
                    bar.Value = 100
                    poll.Enabled = True
                Else
                    button.Text = caption
                End If
            End Sub
    End Sub

    Public Sub Download_ProgressChanged13(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        Try
            Me.ProgressBar3.Value = Math.Round(e.BytesReceived / e.TotalBytesToReceive * 100, 0, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub

    Private Sub Button106_Click(sender As Object, e As EventArgs) Handles Button106.Click
        On Error Resume Next
        If Button106.Text = "Downloading" Then Return
        If Label1.Text = "online" Then
            ProgressBar11.Visible = True
            Timer5.Enabled = True
            Button106.Text = "Downloading"
        Else
            MessageBox.Show("Unable to find docs.microsoft.com. Please make sure your device is online.", "Northwind Tech Desk")
        End If
    End Sub

    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        On Error Resume Next
        Timer5.Enabled = False
        My.Computer.FileSystem.CreateDirectory(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\")
        Dim URL As String = "https://live.sysinternals.com/procexp.exe"
        Dim path1 = Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\" & "procexp.exe.exe"
        Dim Client As New System.Net.WebClient
        AddHandler Client.DownloadProgressChanged, AddressOf Download_ProgressChanged9
        StartPollingWhenDownloaded(Client, ProgressBar11, Timer6, Button106, "Process Explorer")
        Client.DownloadFileAsync(New Uri(URL), path1)
    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        If ProgressBar11.Value = 100 Then
            Try
                Timer6.Enabled = False
                Button106.Text = "Process Explorer"
                Process.Start(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads\procexp.exe.exe")
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        On Error Resume Next
        Timer7.Enabled = False
        My.Computer.FileSystem.CreateDirectory(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\")
        Dim URL As String = "https://live.sysinternals.com/autoruns.exe"
        Dim path1 = Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\" & "autoruns.exe"
        Dim Client As New System.Net.WebClient
        AddHandler Client.DownloadProgressChanged, AddressOf Download_ProgressChanged10
        StartPollingWhenDownloaded(Client, ProgressBar10, Timer8, Button32, "Autoruns")
        Client.DownloadFileAsync(New Uri(URL), path1)
    End Sub

    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        If ProgressBar10.Value = 100 Then
            Try
                Timer8.Enabled = False
                Button32.Text = "Autoruns"
                Process.Start(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads\autoruns.exe")

            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        Try
            Process.Start(Application.StartupPath & "\IXRORIO_RAA_2.exe")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CreateToolsDesktopShortcutToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim DesktopPath As String = Environ("USERPROFILE") & "\desktop" & "\Northwind Tools.lnk"
        With CreateObject("WScript.Shell").CreateShortcut(DesktopPath)
            .TargetPath = Application.StartupPath & "\BraraVo.exe"
            .Description = "Northwind Tech Desk | Tools"
            .Save()
        End With
    End Sub

    Private Sub OpenSupportAppToolStripMenuItem_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Process.Start(Application.StartupPath & "\Northwind Tech Desk.exe")
        Me.Close()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        If Button30.Text = "Downloading" Then Return
        If Label1.Text = "online" Then
            ProgressBar1.Visible = True
            Timer9.Enabled = True
            Button30.Text = "Downloading"
        Else
            MessageBox.Show("Unable to find northwind.example. Please make sure your device is online.", "Northwind Tech Desk")
        End If
    End Sub

    Private Sub Timer9_Tick(sender As Object, e As EventArgs) Handles Timer9.Tick, Timer15.Tick
        On Error Resume Next
        Timer9.Enabled = False
        My.Computer.FileSystem.CreateDirectory(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\")
        Dim URL As String = "https://www.dropbox.com/s/x8suvgexhj8xocm/wushowhide.diagcab?raw=1"
        Dim path1 = Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\" & "wushowhide.diagcab"
        Dim Client As New System.Net.WebClient
        AddHandler Client.DownloadProgressChanged, AddressOf Download_ProgressChanged11
        StartPollingWhenDownloaded(Client, ProgressBar1, Timer10, Button30, "Show | Hide Updates")
        Client.DownloadFileAsync(New Uri(URL), path1)
    End Sub

    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick, Timer16.Tick
        If ProgressBar1.Value = 100 Then
            Try
                Timer10.Enabled = False
                Button30.Text = "Show | Hide Updates"
                Process.Start(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads\wushowhide.diagcab")
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick, Timer17.Tick
        On Error Resume Next
        Timer11.Enabled = False
        My.Computer.FileSystem.CreateDirectory(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\")
        Dim URL As String = "https://www.northwind.example/download/tools/NetworkShare.exe"
        Dim path1 = Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads" & "\" & "NetworkShare.exe"
        Dim Client As New System.Net.WebClient
        AddHandler Client.DownloadProgressChanged, AddressOf Download_ProgressChanged12
        StartPollingWhenDownloaded(Client, ProgressBar2, Timer12, Button34, "Network Share")
        Client.DownloadFileAsync(New Uri(URL), path1)
    End Sub

    Private Sub Timer12_Tick(sender As Object, e As EventArgs) Handles Timer12.Tick, Timer18.Tick
        If ProgressBar2.Value = 100 Then
            Try
                Timer12.Enabled = False
                Button34.Text = "Network Share"
                Process.Start(Environ("USERPROFILE") & "\desktop" & "\" & "Northwind Downloads\NetworkShare.exe")
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        If Button34.Text = "Downloading" Then Return
        If Label1.Text = "online" Then
            ProgressBar2.Visible = True
            Timer11.Enabled = True
            Button34.Text = "Downloading"
        Else
            MessageBox.Show("Unable to find northwind.example. Please make sure your device is online.", "Northwind Tech Desk")
        End If

    End Sub
#End Region 'Settings

End Class
