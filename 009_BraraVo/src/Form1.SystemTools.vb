' Gives the Windows "system tools" tab of the helpdesk form its behaviour. Buttons open Control
' Panel applets and consoles, or run commands through an elevated cmd.exe. The five menu labels
' switch which of Panel3–Panel7 is shown and restyle the other labels from the DARKMODE key in the
' INI file named by TextBox2. Timer14 searches Program Files for a Control Panel file and stores
' the resulting command in TextBox1, which Button37 runs and TextBox1_TextChanged saves to the INI
' file. A chain of Button55, Timer20 and Timer21 downloads a zip to a desktop folder and opens
' that folder when the progress bar reaches 100.
Imports System.IO
Imports System.Runtime.InteropServices
Partial Public Class Form1
    Inherits Form

#Region "TAB2 - COMMANDS"

    ''' <summary>
    ''' Opens Panel1 as a modal-like overlay by disabling 38 tab buttons, including Button36 itself,
    ''' so the overlay cannot be reopened until Label291_Click re-enables exactly the same list.
    ''' Both lists must be kept in step when buttons are added or removed.
    ''' </summary>
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        Button26.Enabled = False
        Button10.Enabled = False
        Button17.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button11.Enabled = False
        Button21.Enabled = False
        Button9.Enabled = False
        Button38.Enabled = False
        Button37.Enabled = False
        Button25.Enabled = False
        Button28.Enabled = False
        Button16.Enabled = False
        Button27.Enabled = False
        Button14.Enabled = False
        Button12.Enabled = False
        Button22.Enabled = False
        Button23.Enabled = False
        Button19.Enabled = False
        Button20.Enabled = False
        Button15.Enabled = False
        Button29.Enabled = False
        Button18.Enabled = False
        Button13.Enabled = False
        Button24.Enabled = False
        Button2.Enabled = False
        Button1.Enabled = False
        Button30.Enabled = False
        Button34.Enabled = False
        Button36.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False
        Button3.Enabled = False
        Button31.Enabled = False
        Button35.Enabled = False
        Button32.Enabled = False
        Button106.Enabled = False
        ' Fixed position and size place the panel over the button area, and BringToFront keeps it
        ' above sibling controls declared later.
        Panel1.Location = New Point(55, 40)
        Panel1.Size = New Size(646, 387)
        Panel1.Visible = True
        Panel1.BringToFront()
        Button121.Select()
    End Sub

    ''' <summary>
    ''' Recursively walks every subdirectory under sDir looking for MLCFG32.CPL. Files directly in
    ''' sDir itself are not checked, only those in its subdirectories at any depth.
    ''' </summary>
    Sub DirSearch29(ByVal sDir As String)
        Try
            Dim d As String
            ' If GetDirectories or GetFiles throws at some level, for example on an access-denied
            ' folder, the Catch ends the loop for that level, so the remaining siblings at that
            ' level are not searched.
            For Each d In System.IO.Directory.GetDirectories(sDir)
                Dim f As String
                For Each f In System.IO.Directory.GetFiles(d, "MLCFG32.CPL")
                    ' Each match overwrites TextBox1, so the last match found wins. The path is
                    ' wrapped in TextBox3's text on both sides. Every assignment fires
                    ' TextBox1_TextChanged and writes to the INI file.
                    TextBox1.Text = "control " + TextBox3.Text + f + TextBox3.Text
                Next

                DirSearch29(d)
            Next
        Catch excpt As System.Exception
            Debug.WriteLine(excpt.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches itself off while it searches, so a slow directory walk cannot be re-entered by the
    ''' next tick.
    ''' </summary>
    Private Sub Timer14_Tick(sender As Object, e As EventArgs) Handles Timer14.Tick
        On Error Resume Next
        Timer14.Enabled = False
        ' The 64-bit folder is searched second, so a match there replaces any match from the x86
        ' folder.
        DirSearch29("C:\Program Files (x86)\")

        DirSearch29("C:\Program Files\")
        ' An empty result or the literal "None" counts as not found. The timer is re-enabled so
        ' the search repeats on later ticks, and Button37 stays hidden until a command exists.
        If TextBox1.Text = "" Then
            Timer14.Enabled = True
            Button37.Visible = False
        Else
            If TextBox1.Text = "None" Then
                Timer14.Enabled = True
                Button37.Visible = False
            Else
                Button37.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the command Timer14 built. If Shell throws, the search timer is restarted so TextBox1
    ''' can be refreshed.
    ''' </summary>
    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        Try
            Shell(TextBox1.Text, AppWinStyle.NormalFocus)
        Catch ex As System.Exception
            Timer14.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Persists every change of TextBox1 under MAIN/CONTROLPANELMAILDETECT in the INI file whose
    ''' path TextBox2 holds. This includes each intermediate value set during the search.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        WritePrivateProfileString("MAIN", "CONTROLPANELMAILDETECT", TextBox1.Text, TextBox2.Text)
    End Sub

    ''' <summary>
    ''' When Shell throws, the handler treats the BitLocker applet as unavailable and tells the user
    ''' so.
    ''' </summary>
    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        Try
            Shell("control /name Microsoft.BitLockerDriveEncryption", AppWinStyle.NormalFocus)
        Catch ex As System.Exception
            MessageBox.Show("Bitlocker is not available on Windows® 10 or Windows® 11 Home Edition.", "Example Helpdesk")
        End Try

    End Sub

    ''' <summary>
    ''' Puts the command on the clipboard, then opens an elevated but otherwise empty command
    ''' prompt, so the user pastes and runs it there. Clear comes first so no earlier clipboard
    ''' content remains alongside the text.
    ''' </summary>
    Private Sub Button121_Click(sender As Object, e As EventArgs) Handles Button121.Click
        Try
            System.Windows.Forms.Clipboard.Clear()
            System.Windows.Forms.Clipboard.SetText("powercfg.exe -restoredefaultschemes")
            Dim elevatedCmd As New ProcessStartInfo("cmd.exe ")
            elevatedCmd.Verb = "runas"
            elevatedCmd.UseShellExecute = True
            ' With runas, Process.Start throws if the user declines the UAC prompt. The empty
            ' Catch makes that a silent no-op.
            Process.Start(elevatedCmd)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button120_Click(sender As Object, e As EventArgs) Handles Button120.Click
        Try
            ' /c makes cmd.exe run powercfg once and close. The GUID is passed to powercfg
            ' unchanged.
            Dim elevatedCmd As New ProcessStartInfo("cmd.exe ", "/c powercfg.exe -duplicatescheme e9a42b02-d5df-448d-aa00-03f14749eb61")
            elevatedCmd.Verb = "runas"
            elevatedCmd.UseShellExecute = True
            Process.Start(elevatedCmd)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button126_Click(sender As Object, e As EventArgs) Handles Button126.Click
        Shell("control powercfg.cpl", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Closes the Panel1 overlay and re-enables the same 38 buttons that Button36_Click disabled.
    ''' This also re-enables Button37, whose visibility is still governed by Timer14.
    ''' </summary>
    Private Sub Label291_Click(sender As Object, e As EventArgs) Handles Label291.Click
        Button26.Enabled = True
        Button10.Enabled = True
        Button17.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button11.Enabled = True
        Button21.Enabled = True
        Button9.Enabled = True
        Button38.Enabled = True
        Button37.Enabled = True
        Button25.Enabled = True
        Button28.Enabled = True
        Button16.Enabled = True
        Button27.Enabled = True
        Button14.Enabled = True
        Button12.Enabled = True
        Button22.Enabled = True
        Button23.Enabled = True
        Button19.Enabled = True
        Button20.Enabled = True
        Button15.Enabled = True
        Button29.Enabled = True
        Button18.Enabled = True
        Button13.Enabled = True
        Button24.Enabled = True
        Button2.Enabled = True
        Button1.Enabled = True
        Button30.Enabled = True
        Button34.Enabled = True
        Button36.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button3.Enabled = True
        Button31.Enabled = True
        Button35.Enabled = True
        Button32.Enabled = True
        Button106.Enabled = True
        Panel1.Visible = False
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        Shell("control folders", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        Shell("control firewall.cpl", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        Shell("control /name Microsoft.Troubleshooting", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        Shell("control /name Microsoft.FileHistory", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        Shell("control /name Microsoft.BackupAndRestore", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        Shell("control /name Microsoft.Personalization", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Launches the MMC console by its full System32 path. Any failure to start is ignored.
    ''' </summary>
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        Try
            Process.Start("c:\windows\system32\comexp.msc")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        Try
            ' Relies on the shell finding MRT through the normal search path.
            Process.Start("MRT")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        ' Any exception is reported as the Home-edition message, whatever its real cause.
        Try
            Process.Start("c:\windows\system32\gpedit.msc")
        Catch ex As Exception
            MessageBox.Show("Local Group Policy Editor is not available For Windows® 10 Home or Windows® 11 Home.", "Example Helpdesk")
        End Try
    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        ' Unlike the handlers around it, this one has no Try, so a failure to start propagates.
        Process.Start("eventvwr.exe")
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        Process.Start("msconfig.exe")
    End Sub

#End Region

#Region "TAB2 - MENU"

    ''' <summary>
    ''' Shows Panel3 and hides Panel4–Panel7. DARKMODE is re-read from the INI file on every click,
    ''' so a changed setting takes effect on the next menu click. Clicking the label of the already
    ''' visible panel exits before any restyling.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        On Error Resume Next
        Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        If Panel3.Visible = True Then Exit Sub
        If Label79.Text = "ON" Then
            Panel3.Visible = True
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False
            ' Only the four other menu labels are restyled: dark grey 43,43,43 with white text
            ' when DARKMODE is "ON", the default control colour with black text otherwise. The
            ' clicked label keeps whatever colours it already has.
            Label14.BackColor = Color.FromArgb(43, 43, 43)
            Label14.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 43, 43)
            Label4.ForeColor = Color.White
            Label5.BackColor = Color.FromArgb(43, 43, 43)
            Label5.ForeColor = Color.White
        Else
            Panel3.Visible = True
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False
            Label14.BackColor = Control.DefaultBackColor
            Label14.ForeColor = Color.Black
            Label3.BackColor = Control.DefaultBackColor
            Label3.ForeColor = Color.Black
            Label4.BackColor = Control.DefaultBackColor
            Label4.ForeColor = Color.Black
            Label5.BackColor = Control.DefaultBackColor
            Label5.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for Panel4. Focus then moves to Button10 so keyboard users land inside the
    ''' newly shown panel.
    ''' </summary>
    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
        On Error Resume Next
        Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        ' This guard also skips the Button10.Select call, so focus is left alone when the panel is
        ' already open.
        If Panel4.Visible = True Then Exit Sub
        If Label79.Text = "ON" Then
            Panel3.Visible = False
            Panel4.Visible = True
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 43, 43)
            Label4.ForeColor = Color.White
            Label5.BackColor = Color.FromArgb(43, 43, 43)
            Label5.ForeColor = Color.White
            Button10.Select()
        Else
            Panel3.Visible = False
            Panel4.Visible = True
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False
            Label2.BackColor = Control.DefaultBackColor
            Label2.ForeColor = Color.Black
            Label3.BackColor = Control.DefaultBackColor
            Label3.ForeColor = Color.Black
            Label4.BackColor = Control.DefaultBackColor
            Label4.ForeColor = Color.Black
            Label5.BackColor = Control.DefaultBackColor
            Label5.ForeColor = Color.Black
            Button10.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for Panel5, restyling Label2, Label14, Label4 and Label5 and focusing Button14.
    ''' </summary>
    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        On Error Resume Next
        Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        If Panel5.Visible = True Then Exit Sub
        If Label79.Text = "ON" Then
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label14.BackColor = Color.FromArgb(43, 43, 43)
            Label14.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 43, 43)
            Label4.ForeColor = Color.White
            Label5.BackColor = Color.FromArgb(43, 43, 43)
            Label5.ForeColor = Color.White
            Button14.Select()
        Else
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
            Label2.BackColor = Control.DefaultBackColor
            Label2.ForeColor = Color.Black
            Label14.BackColor = Control.DefaultBackColor
            Label14.ForeColor = Color.Black
            Label4.BackColor = Control.DefaultBackColor
            Label4.ForeColor = Color.Black
            Label5.BackColor = Control.DefaultBackColor
            Label5.ForeColor = Color.Black
            Button14.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for Panel6, restyling every menu label except Label4 and focusing Button30.
    ''' </summary>
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        On Error Resume Next
        Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        If Panel6.Visible = True Then Exit Sub
        If Label79.Text = "ON" Then
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = True
            Panel7.Visible = False
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label14.BackColor = Color.FromArgb(43, 43, 43)
            Label14.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label5.BackColor = Color.FromArgb(43, 43, 43)
            Label5.ForeColor = Color.White
            Button30.Select()
        Else
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = True
            Panel7.Visible = False
            Label2.BackColor = Control.DefaultBackColor
            Label2.ForeColor = Color.Black
            Label14.BackColor = Control.DefaultBackColor
            Label14.ForeColor = Color.Black
            Label3.BackColor = Control.DefaultBackColor
            Label3.ForeColor = Color.Black
            Label5.BackColor = Control.DefaultBackColor
            Label5.ForeColor = Color.Black
            Button30.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for Panel7, restyling every menu label except Label5 and focusing Button4.
    ''' </summary>
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        On Error Resume Next
        Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        If Panel7.Visible = True Then Exit Sub
        If Label79.Text = "ON" Then
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = True
            Label2.BackColor = Color.FromArgb(43, 43, 43)
            Label2.ForeColor = Color.White
            Label14.BackColor = Color.FromArgb(43, 43, 43)
            Label14.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 43, 43)
            Label4.ForeColor = Color.White
            Button4.Select()
        Else
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = True
            Label2.BackColor = Control.DefaultBackColor
            Label2.ForeColor = Color.Black
            Label14.BackColor = Control.DefaultBackColor
            Label14.ForeColor = Color.Black
            Label3.BackColor = Control.DefaultBackColor
            Label3.ForeColor = Color.Black
            Label4.BackColor = Control.DefaultBackColor
            Label4.ForeColor = Color.Black
            Button4.Select()
        End If
    End Sub

#End Region

#Region "TAB2 - TOOLS"
    ''' <summary>
    ''' Creates a desktop shortcut through the late-bound WScript.Shell COM object. The path is
    ''' built from USERPROFILE, so the shortcut goes on the current user's desktop folder under
    ''' their profile.
    ''' </summary>
    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click
        Dim ShortcutPath As String = Environment.GetEnvironmentVariable("USERPROFILE") & "\desktop\Example Tools.lnk"
        With CreateObject("WScript.Shell").CreateShortcut(ShortcutPath)
            ' The target assumes the executable is named BraraVo.exe and sits in the startup
            ' folder.
            .TargetPath = Application.StartupPath & "\BraraVo.exe"
            .Description = "Example Helpdesk | Tools"
            .Save()
        End With
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        Process.Start("C:\Windows\System32\Taskmgr.exe")
    End Sub

    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        Try
            ' START /MIN launches printui minimised from an elevated cmd.exe, which then exits
            ' because of /c.
            Dim elevatedCmd As New ProcessStartInfo("cmd.exe ", "/c START /MIN printui.exe /s /t2")
            elevatedCmd.Verb = "runas"
            elevatedCmd.UseShellExecute = True
            Process.Start(elevatedCmd)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        On Error Resume Next
        ' On Error Resume Next means a missing SelviNix.exe gives no error, though the
        ' window has already been minimised.
        MessageBox.Show("You are leaving Example Helpdesk and opening two websites that help you with password creation and testing.", "Example Helpdesk")
        Me.WindowState = FormWindowState.Minimized
        ' The executable is expected under the machine-wide CommonApplicationData folder, not the
        ' user profile.
        Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Northwind Tech\IXRORIO\Web\SelviNix.exe")
    End Sub

    ''' <summary>
    ''' The button caption doubles as a busy flag: while it reads "Downloading", further clicks are
    ''' ignored. Timer21_Tick restores the caption.
    ''' </summary>
    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        On Error Resume Next
        If Button55.Text = "Downloading" Then Exit Sub
        ' Label1 must already read "online". The download starts on Timer20's next tick rather
        ' than here, so the click handler returns at once.
        If Label1.Text = "online" Then
            ProgressBar3.Visible = True
            Timer20.Enabled = True
            Button55.Text = "Downloading"
        Else
            MessageBox.Show("Unable to find helpdesk.example. Please make sure your device is online.", "Example Helpdesk")
            Exit Sub
        End If


    End Sub

    Private Sub Timer20_Tick(sender As Object, e As EventArgs) Handles Timer20.Tick
        On Error Resume Next
        ' Disabled first so the download is started only once per click.
        Timer20.Enabled = False
        ' CreateDirectory also succeeds when the folder already exists, so repeated downloads
        ' reuse it. The zip is written into that folder under a fixed name.
        My.Computer.FileSystem.CreateDirectory(Environment.GetEnvironmentVariable("USERPROFILE") & "\desktop\Example Downloads\")
        Dim strURL As String = "https://www.helpdesk.example/download/example/CrystalDiskInfo.zip"
        Dim strSavePath As String = Environment.GetEnvironmentVariable("USERPROFILE") & "\desktop\Example Downloads\" & "CrystalDiskInfo.zip"

        Dim objCommand As New System.Net.WebClient


        ' The progress handler is attached before the download starts, so no progress event is
        ' missed.
        AddHandler objCommand.DownloadProgressChanged, AddressOf Download_ProgressChanged13
        ' DownloadFileAsync returns at once. Timer21 starts when the download has ended.
        StartPollingWhenDownloaded(objCommand, ProgressBar3, Timer21, Button55, "CrystalDiskInfo")
        objCommand.DownloadFileAsync(New Uri(strURL), strSavePath)
    End Sub

    ''' <summary>
    ''' Polls the progress bar and acts only once it reaches 100. It then stops itself, restores
    ''' Button55's caption so a new download is allowed, and opens the download folder in Explorer.
    ''' </summary>
    Private Sub Timer21_Tick(sender As Object, e As EventArgs) Handles Timer21.Tick
        If ProgressBar3.Value = 100 Then
            Try
                Timer21.Enabled = False
                Button55.Text = "CrystalDiskInfo"
                Process.Start(Environment.GetEnvironmentVariable("USERPROFILE") & "\desktop\Example Downloads")
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        Try
            ' --accept-source-agreements and --accept-package-agreements stop winget from pausing
            ' for confirmation, so the elevated window can run through unattended.
            Dim elevatedCmd As New ProcessStartInfo("c:\windows\system32\cmd.exe", "/c winget upgrade --all --accept-source-agreements --accept-package-agreements")
            elevatedCmd.Verb = "runas"
            elevatedCmd.UseShellExecute = True
            Process.Start(elevatedCmd)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Answering Yes to the first question sets the current user's password to never expire.
    ''' Answering No asks whether it should expire instead. Either way, the user is then asked about
    ''' opening netplwiz.
    ''' </summary>
    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        Try
            Select Case MsgBox("Set Windows Local User Account (" & Environment.UserName & ") Password to never expire.", MsgBoxStyle.YesNo, "Example Helpdesk")
                Case vbYes
                    ' The account name is wrapped in TextBox5's text on both sides to form the
                    ' wmic where clause.
                    Dim elevatedCmd As New ProcessStartInfo("cmd.exe ", "/c wmic UserAccount where Name=" & TextBox5.Text & Environment.UserName & TextBox5.Text & " Set PasswordExpires=false")
                    elevatedCmd.Verb = "runas"
                    elevatedCmd.UseShellExecute = True
                    Process.Start(elevatedCmd)
                    ' The confirmation is shown as soon as the elevated process starts, without
                    ' waiting for wmic to finish. If the UAC prompt is declined, Process.Start
                    ' throws and the Catch skips this message and the netplwiz question.
                    MessageBox.Show("Windows Local User Account (" & Environment.UserName & ") Password set to never expire.", "Example Helpdesk")
                Case Else
                    Select Case MsgBox("Set Windows Local User Account (" & Environment.UserName & ") Password to expire.", MsgBoxStyle.YesNo, "Example Helpdesk")
                        Case vbYes
                            Dim elevatedCmd As New ProcessStartInfo("cmd.exe ", "/c wmic UserAccount where Name=" & TextBox5.Text & Environment.UserName & TextBox5.Text & " Set PasswordExpires=true")
                            elevatedCmd.Verb = "runas"
                            elevatedCmd.UseShellExecute = True
                            Process.Start(elevatedCmd)
                            MessageBox.Show("Windows Local User Account (" & Environment.UserName & ") Password set to expire.", "Example Helpdesk")
                        Case vbNo
                    End Select
            End Select
            Select Case MsgBox("Would you like to open the User Account Control Panel?", MsgBoxStyle.YesNo, "Example Helpdesk")
                Case vbYes
                    Process.Start("netplwiz")
                Case vbNo
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Answering Yes writes NoLockScreen=1 and exits. Only a No leads to the second question, which
    ''' writes NoLockScreen=0. /f overwrites an existing value without prompting.
    ''' </summary>
    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        Try
            Select Case MsgBox("Turn off Windows Lock Screen?", MsgBoxStyle.YesNo, "Example Helpdesk")
                Case vbYes
                    Dim elevatedCmd As New ProcessStartInfo("cmd.exe ", "/c reg add HKLM\SOFTWARE\Policies\Microsoft\Windows\Personalization /v NoLockScreen /t REG_DWORD /d 1 /f")
                    elevatedCmd.Verb = "runas"
                    elevatedCmd.UseShellExecute = True
                    Process.Start(elevatedCmd)
                    ' Leaving here keeps the second, opposite question from being asked after the
                    ' lock screen has just been turned off.
                    Exit Sub
                Case vbNo
            End Select
            Select Case MsgBox("Turn on Windows Lock Screen?", MsgBoxStyle.YesNo, "Example Helpdesk")
                Case vbYes
                    Dim elevatedCmd As New ProcessStartInfo("cmd.exe ", "/c reg add HKLM\SOFTWARE\Policies\Microsoft\Windows\Personalization /v NoLockScreen /t REG_DWORD /d 0 /f")
                    elevatedCmd.Verb = "runas"
                    elevatedCmd.UseShellExecute = True
                    Process.Start(elevatedCmd)
                Case vbNo
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        Try
            ' Resolved by name through the shell rather than by full path. A failure shows the
            ' same Home-edition message as Button47.
            Process.Start("gpedit.msc")
        Catch ex As Exception
            MessageBox.Show("Local Group Policy Editor is not available For Windows® 10 Home or Windows® 11 Home.", "Example Helpdesk")
        End Try
    End Sub

    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        Try
            ' WSReset runs from an elevated cmd.exe. Only a failure to start the process, such as
            ' a declined UAC prompt, reaches the error message.
            Dim elevatedCmd As New ProcessStartInfo("C:\Windows\System32\cmd.exe", "/c WSReset")
            elevatedCmd.Verb = "runas"
            elevatedCmd.UseShellExecute = True
            Process.Start(elevatedCmd)
        Catch ex As Exception
            MessageBox.Show("Error resetting Microsoft Store", "Example Helpdesk")
        End Try
    End Sub

#End Region

End Class
