' Gives a Windows help-desk form buttons that start system maintenance tools and open Control
' Panel or Settings pages, and a few that write a flag to an INI file before handing off to
' another executable. Process launches that need administrator rights use the "runas" verb through
' the shell, and each handler works on its own without shared state. A set of label hover handlers
' recolours navigation labels. They read the visibility of each label's panel and the text of
' Label79, which selects the dark or light colours.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Security.Permissions

Imports System.Text
Imports System.Net
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel

    Dim downloading As New WebClient() 'create an instance of a webclient object (download object)
    Dim timerID As IntPtr = 0
    Dim downloadSpeed As Integer = 0, maximumSpeed As Integer = 1, averageSpeed As Integer = 2, loopCount As Integer = 0, byteCount As Integer = 0
    Dim downloadSize As Long = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' ANSI binding of the Win32 INI reader; the StringBuilder is the output buffer and nSize tells
    ''' the API how many characters it may write into it.
    ''' </summary>
    Private Declare Ansi Function GetPrivateProfileStringA Lib "kernel32" (ByVal lpApplicationName As String, ByVal lpKeyName As String, _
    ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, _
    ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns the value of Key under Section in the INI file at File, or the literal "None" when
    ''' the key or file is absent.
    ''' </summary>
    Private Function ReadINI(ByVal Section As String, ByVal Key As String, _
                           ByVal File As String) As String
        ' The capacity of 256 is passed as nSize, and the API counts the terminating null in that
        ' size, so values longer than 255 characters come back cut short.
        Dim RetVal As New StringBuilder(256)
        Dim Default1 As String = "None"
        GetPrivateProfileStringA(Section, Key, Default1, RetVal, RetVal.Capacity, _
            File)
        Return RetVal.ToString
    End Function

    ''' <summary>
    ''' Writes Key=lpString under the section, and Windows creates the file or section if it does
    ''' not exist yet.
    ''' </summary>
    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, _
      ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Removes a directory tree bottom-up: files first, then each subdirectory by recursion, and
    ''' the directory itself last. Directory.Delete is called without its recursive flag, so it
    ''' succeeds only after both loops have emptied the folder. A path that does not exist is a
    ''' no-op.
    ''' </summary>
    Private Sub DeleteDirectory(ByVal path As String)
        If Directory.Exists(path) Then
            'Delete all files from the Directory
            For Each filei As String In Directory.GetFiles(path)
                File.Delete(filei)
            Next
            'Delete all child Directories
            For Each diri As String In Directory.GetDirectories(path)
                DeleteDirectory(diri)
            Next
            'Delete a Directory
            Directory.Delete(path)
        End If
    End Sub
    ''' <summary>
    ''' Starts defrag on C: with /l, which retrims the volume. The "runas" verb only raises the
    ''' elevation prompt when UseShellExecute is True. If the user declines, Start throws, and the
    ''' empty Catch drops the exception, so nothing is shown.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click 'Button1
        Try
            Dim Process1 As New Process
            Process1.StartInfo.FileName = "defrag"
            Process1.StartInfo.Arguments = " C: /l"
            Process1.StartInfo.Verb = "runas"
            Process1.StartInfo.UseShellExecute = True
            Process1.Start()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same elevated launch as Button1, but /u makes defrag print its progress in its own window.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click 'Button2
        Try
            Dim Process1 As New Process
            Process1.StartInfo.FileName = "defrag"
            Process1.StartInfo.Arguments = " C: /u"
            Process1.StartInfo.Verb = "runas"
            Process1.StartInfo.UseShellExecute = True
            Process1.Start()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the full WinSAT assessment elevated, then opens the graphical defrag tool.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click 'Button3
        Try
            Dim Process1 As New Process
            Process1.StartInfo.FileName = "winsat.exe"
            Process1.StartInfo.Arguments = "formal"
            Process1.StartInfo.Verb = "runas"
            Process1.StartInfo.UseShellExecute = True
            Process1.Start()
            ' Process.Start does not wait for winsat, so this message box is the only pause.
            ' dfrgui opens as soon as it is dismissed, whether or not the assessment has finished.
            MsgBox("Once the command prompt window closes the Windows® Defrag utility will open.", MsgBoxStyle.OkOnly, "Contoso Tech Desk")
            System.Diagnostics.Process.Start("dfrgui.exe")

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' TextBox2 must hold the INI file path. The flag is written before the other executable is
    ''' launched, so the file already holds it when that process starts, and then this form closes.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click 'button4
        WritePrivateProfileString("MAIN", "WINDOWSDISMREPAIRREBOOT", "1", TextBox2.Text)
        System.Diagnostics.Process.Start(Application.StartupPath & "\Contoso Tech Desk.exe")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same hand-off as Button4, but it sets the WINDOWSSFCREPAIRREBOOT key instead.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click 'button5
        WritePrivateProfileString("MAIN", "WINDOWSSFCREPAIRREBOOT", "1", TextBox2.Text)
        System.Diagnostics.Process.Start(Application.StartupPath & "\Contoso Tech Desk.exe")
        Me.Close()
    End Sub

    ''' <summary>
    ''' "/k" keeps the command window open after chkdsk exits, so its output and any yes/no question
    ''' stay visible.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click 'button6
        Try
            Dim Process1 As New Process
            Process1.StartInfo.FileName = "cmd.exe "
            Process1.StartInfo.Arguments = "/k chkdsk /f"
            Process1.StartInfo.Verb = "runas"
            Process1.StartInfo.UseShellExecute = True
            Process1.Start()
            ' This prompt appears right after the launch, not after chkdsk ends. Answering Yes
            ' restarts the machine at once ("-t 00" means no delay).
            Dim yes As MsgBoxResult = MsgBox("Would you like to restart your computers?", MsgBoxStyle.YesNo, "Contoso Tech Desk")
            If yes = MsgBoxResult.Yes Then
                Shell("Shutdown -r -t 00", AppWinStyle.MinimizedFocus)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click 'Button7
        ' Opens the Network and Sharing Center by its canonical Control Panel name.
        Shell("control.exe /name Microsoft.NetworkAndSharingCenter", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click 'Button8
        ' Opens the display applet directly on its Screen Saver page.
        Shell("control desk.cpl,screensaver,@screensaver", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click 'Button9
        ' Opens Power Options by canonical name.
        Shell("control.exe /name Microsoft.PowerOptions", AppWinStyle.NormalFocus)
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click 'Button10
        ' Opens the Printers folder through control.exe.
        Shell("control.exe printers", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' ms-settings: URIs open only where the Settings app handles them. On older Windows, Start
    ''' throws and the catch shows the version note instead.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click 'Button12
        Try
            Process.Start("ms-settings:notifications")
        Catch ex As Exception : MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Contoso Tech Desk")
        End Try
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click 'Button13
        Try
            Process.Start("ms-settings:storagesense")
        Catch ex As Exception : MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Contoso Tech Desk")
        End Try

    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click 'Button14
        Try
            Process.Start("ms-settings:troubleshoot")
        Catch ex As Exception : MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Contoso Tech Desk")
        End Try

    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click 'Button15
        Try
            Process.Start("ms-settings:yourinfo")
        Catch ex As Exception : MessageBox.Show("For Windows® 10 or Windows® 11 only.", "Contoso Tech Desk")
        End Try

    End Sub

    ''' <summary>
    ''' If the Settings page cannot be opened, it falls back to the classic Programs and Features
    ''' applet rather than showing a message.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click 'Button16
        Try
            Process.Start("ms-settings:appsfeatures")
        Catch ex As Exception
            Shell("control appwiz.cpl", AppWinStyle.NormalFocus)
        End Try
    End Sub

    ''' <summary>
    ''' Always opens the classic uninstall applet, without trying Settings first.
    ''' </summary>
    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click 'Button17
        Shell("control appwiz.cpl", AppWinStyle.NormalFocus)
    End Sub
    ''' <summary>
    ''' Each navigation label gets a silver highlight on hover, whatever the current theme.
    ''' </summary>
    Private Sub Label2_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label2.MouseEnter
        Label2.BackColor = Color.Silver
        Label2.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' The highlight is kept while Panel3 is open, so the label of the visible panel stays marked.
    ''' Otherwise the colour goes back to dark (RGB 43,43,43 with white text) when Label79 reads
    ''' exactly "ON", and to the system control colour for any other text.
    ''' </summary>
    Private Sub Label2_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label2.MouseLeave

        If Panel3.Visible = True Then
            Exit Sub
        Else 'IF THE PANEL IS NOT OPEN
            If Label79.Text = "ON" Then
                Label2.BackColor = Color.FromArgb(43, 43, 43)
                Label2.ForeColor = Color.White
            Else
                Label2.BackColor = SystemColors.Control
                Label2.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub Label14_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label14.MouseEnter
        Label14.BackColor = Color.Silver
        Label14.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same restore rule as Label2, tied to Panel4.
    ''' </summary>
    Private Sub Label14_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label14.MouseLeave
        If Panel4.Visible = True Then
            Exit Sub
        Else 'IF THE PANEL IS NOT OPEN
            If Label79.Text = "ON" Then
                Label14.BackColor = Color.FromArgb(43, 43, 43)
                Label14.ForeColor = Color.White
            Else
                Label14.BackColor = SystemColors.Control
                Label14.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub Label3_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label3.MouseEnter
        Label3.BackColor = Color.Silver
        Label3.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same restore rule, tied to Panel5.
    ''' </summary>
    Private Sub Label3_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label3.MouseLeave
        If Panel5.Visible = True Then
            Exit Sub
        Else 'IF THE PANEL IS NOT OPEN
            If Label79.Text = "ON" Then
                Label3.BackColor = Color.FromArgb(43, 43, 43)
                Label3.ForeColor = Color.White
            Else
                Label3.BackColor = SystemColors.Control
                Label3.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub Label4_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label4.MouseEnter
        Label4.BackColor = Color.Silver
        Label4.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same restore rule, tied to Panel6.
    ''' </summary>
    Private Sub Label4_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label4.MouseLeave
        If Panel6.Visible = True Then
            Exit Sub
        Else 'IF THE PANEL IS NOT OPEN
            If Label79.Text = "ON" Then
                Label4.BackColor = Color.FromArgb(43, 43, 43)
                Label4.ForeColor = Color.White
            Else
                Label4.BackColor = SystemColors.Control
                Label4.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub Label5_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label5.MouseEnter
        Label5.BackColor = Color.Silver
        Label5.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same restore rule, tied to Panel7. A label highlighted while its panel was visible keeps the
    ''' silver colour until something else resets it, because the leave handler exits early.
    ''' </summary>
    Private Sub Label5_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label5.MouseLeave
        If Panel7.Visible = True Then
            Exit Sub
        Else 'IF THE PANEL IS NOT OPEN
            If Label79.Text = "ON" Then
                Label5.BackColor = Color.FromArgb(43, 43, 43)
                Label5.ForeColor = Color.White
            Else
                Label5.BackColor = SystemColors.Control
                Label5.ForeColor = Color.Black
            End If
        End If
    End Sub

End Class
