' Handles form controls for system tasks: showing the lock screen policy, rebooting into firmware
' or the advanced boot menu, relaunching with administrator rights, and starting helper programs.
' A timer polls the NoLockScreen policy value from the registry and sets a label and a button
' caption to match. Both reboot handlers confirm first, then run shutdown through the shell with
' the runas verb so Windows asks for elevation. The admin launcher opens Form2 when already
' elevated; otherwise it writes relaunch settings to an INI file and hands off to a separate
' launcher before exiting.
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.ComponentModel
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Button63's caption is set only by Timer22_Tick, from the policy value shown in Label356.
    ''' </summary>
    Friend WithEvents Button63 As Button
    Friend WithEvents Label356 As Label

#Region "MODULE: COOL STUFF"

#Region "Lock Screen Changer"

#Region "Lock Screen Checker"
    Private Sub Timer22_Tick(sender As Object, e As EventArgs) Handles Timer22.Tick
        ' If the value is absent, GetValue returns the default 0. If the key is absent, it returns
        ' Nothing, and CInt turns that into 0.
        Dim keyName As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\Personalization"
        Dim valueName As String = "NoLockScreen"
        Dim defaultValue As Integer = 0
        Dim value As Integer = CInt(Registry.GetValue(keyName, valueName, defaultValue))
        Label356.Text = value.ToString()
        ' The test uses the label text, so only exactly 1 shows "Enable". Any other value, for
        ' example 0 or 2, shows "Disable".
        If Label356.Text = "1" Then
            Button63.Text = "Enable Lock Screen"
        Else
            Button63.Text = "Disable Lock Screen"
        End If
    End Sub
#End Region

#End Region

#Region "Reboot To Firmware"
    Private Sub Button61_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button61.Click
        Try
            ' Only Yes acts. An exception from Start, such as declining the elevation prompt, is
            ' swallowed by the empty Catch.
            Select Case MsgBox("Would you like to reboot you system now?", MsgBoxStyle.YesNo, "Bluefin Desk Services")
                Case MsgBoxResult.Yes
                    Dim proc As New Process
                    proc.StartInfo.FileName = "shutdown"
                    ' /fw restarts into the firmware setup screen and must be paired with -r. -t
                    ' 00 means no delay.
                    proc.StartInfo.Arguments = "-r /fw -t 00"
                    ' The runas verb takes effect only because UseShellExecute is True.
                    proc.StartInfo.Verb = "runas"
                    proc.StartInfo.UseShellExecute = True
                    proc.Start()
                Case MsgBoxResult.No
            End Select
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Reboot To Advanced Boot Options"
    Private Sub Button62_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button62.Click
        Try
            Select Case MsgBox("Would you like to reboot you system now?", MsgBoxStyle.YesNo, "Bluefin Desk Services")
                Case MsgBoxResult.Yes
                    Dim proc As New Process
                    proc.StartInfo.FileName = "shutdown"
                    ' /o restarts into the advanced startup options menu instead of the firmware
                    ' screen.
                    proc.StartInfo.Arguments = "-r /o -t 00"
                    proc.StartInfo.Verb = "runas"
                    proc.StartInfo.UseShellExecute = True
                    proc.Start()
                Case MsgBoxResult.No
            End Select
        Catch ex As Exception
        End Try
    End Sub
#End Region

#End Region

#Region "Admin Launcher"

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        Try
            ' This checks the current token. Under UAC, a non-elevated administrator usually fails
            ' this test and takes the relaunch path.
            Dim identity As WindowsIdentity = WindowsIdentity.GetCurrent()
            Dim principal As WindowsPrincipal = New WindowsPrincipal(identity)
            If principal.IsInRole(WindowsBuiltInRole.Administrator) Then
                Me.WindowState = FormWindowState.Minimized
                My.Forms.Form2.Show()
                My.Forms.Form2.Activate()
            Else
                MessageBox.Show("The features in the Advanced module require Administrator Privileges. Bluefin Utilities will close and ask for permission to run with Administrator Privileges. Click yes when prompted or Bluefin Utilities | Advanced Module will not work correctly.", "Bluefin Desk Services")
                ' TextBox2.Text is the INI file path. These three MAIN keys tell the launcher to
                ' start this program elevated with the given title.
                WritePrivateProfileString("MAIN", "IXRORIO_ADMIN", "1", TextBox2.Text)
                WritePrivateProfileString("MAIN", "LaunchAdminTitle", "Bluefin Desk Services | Bluefin Utilities", TextBox2.Text)
                WritePrivateProfileString("MAIN", "LaunchAdmin", Application.StartupPath & "\BraraVo.exe", TextBox2.Text)
                Process.Start(Application.StartupPath & "\IXRORIO_Launch_Admin.exe")
                ' The app exits so the elevated instance started by the launcher replaces this
                ' one.
                Application.Exit()
            End If
        Catch ex As Exception
            MessageBox.Show("Bluefin Desk Services was unable to open with Administrative Privileges", "Bluefin Desk Services")
            ' Clearing the keys keeps a later launch from acting on a stale relaunch request.
            WritePrivateProfileString("MAIN", "IXRORIO_ADMIN", "0", TextBox2.Text)
            WritePrivateProfileString("MAIN", "LaunchAdminTitle", "", TextBox2.Text)
            WritePrivateProfileString("MAIN", "LaunchAdmin", "", TextBox2.Text)
        End Try
    End Sub
#End Region

#Region "Boot Menu"
    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click
        Try
            Me.WindowState = FormWindowState.Minimized
            ' The relative name resolves against the working directory. The window is restored
            ' only if Start throws.
            System.Diagnostics.Process.Start("ObbeZa.exe")
        Catch ex As Exception
            Me.WindowState = FormWindowState.Normal
        End Try
    End Sub
#End Region

#Region "VB Password Creation"
    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        Try
            MessageBox.Show("You are leaving Bluefin Desk Services and opening two websites that help you with password creation and testing.", "Bluefin Desk Services")
            Me.WindowState = FormWindowState.Minimized
            ' Resolves under the all-users data folder, for example C:\ProgramData\Bluefin
            ' Desk\IXRORIO\Web.
            System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Northwind Tech\IXRORIO\Web\SelviNix.exe")
        Catch ex As Exception
            ' This restores the window minimized above, for example when the program file is not
            ' found.
            Me.WindowState = FormWindowState.Normal
        End Try
    End Sub
#End Region

End Class
