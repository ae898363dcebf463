' Hosts a WebView2 browser in an always-on-top window that shows either a password generator or a
' password strength tester. Load picks the x64 or x86 loader folder and starts browser setup
' without waiting for it. Timer1 then polls until the browser is ready, navigates once and turns
' itself off. Menu items switch pages and show the address in Label2. Closing the form starts a
' helpdesk executable again if a process with that name is running.
Imports Microsoft.Web.WebView2.Core
Imports System.IO
Imports System.ComponentModel

Public Class Form1
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            ' CoreWebView2 stays Nothing until setup completes, so ticks repeat until then.
            If Application.OpenForms().OfType(Of Form1).Any AndAlso WebView21.CoreWebView2 IsNot Nothing Then
                Timer1.Enabled = False
                WebView21.CoreWebView2.Navigate("https://1password.com/password-generator/")
                MessageBox.Show("Scroll down until you see Generated passwords.", "Northwind Helpdesk")
            End If
        Catch ex As Exception
            ' If the failure happens before the timer is disabled, the next tick tries again.
            Label2.Text = "Error"
        End Try

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TopMost = True

        Dim Arch As String
        ' Whether the x86 folder exists is used as the 64-bit test. The result round-trips through
        ' Label1, and the branch below reads it back.
        If IO.Directory.Exists("C:\Program Files (x86)") Then
            Arch = "64"
        Else
            Arch = "86"
        End If
        Label1.Text = Arch
        If Label1.Text = "64" Then
            ' The loader folder has to be set before the environment is created, so this comes
            ' before EnsureCoreWebView2Async.
            CoreWebView2Environment.SetLoaderDllFolderPath(Application.StartupPath & "\runtimes\win-x64\")
        Else
            CoreWebView2Environment.SetLoaderDllFolderPath(Application.StartupPath & "\runtimes\win-x86\")
        End If
        WebView21.EnsureCoreWebView2Async(Nothing)
    End Sub
    Private Sub Form1_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing

        ' Any failing Process.Start is skipped silently, so closing always continues.
        On Error Resume Next

        Dim Checkrunning As Process()

        ' Process names carry no ".exe". Only one tool is started, and BraraVo takes
        ' precedence.
        Checkrunning = System.Diagnostics.Process.GetProcessesByName("BraraVo")

        Dim i As Integer

        i = Checkrunning.Count

        If i > 0 Then
            If Directory.Exists("C:\Program Files (x86)\Northwind Tech\") Then
                System.Diagnostics.Process.Start("C:\Program Files (x86)\Northwind Tech\Northwind Helpdesk\BraraVo.exe")
            Else
                System.Diagnostics.Process.Start("C:\Program Files\Northwind Tech\Northwind Helpdesk\BraraVo.exe")
            End If
        Else
            Checkrunning = System.Diagnostics.Process.GetProcessesByName("Northwind Helpdesk")
            Dim j As Integer

            j = Checkrunning.Count

            If j > 0 Then
                If Directory.Exists("C:\Program Files (x86)\Northwind Tech\") Then
                    System.Diagnostics.Process.Start("C:\Program Files (x86)\Northwind Tech\Northwind Helpdesk\Northwind Helpdesk.exe")
                Else
                    System.Diagnostics.Process.Start("C:\Program Files\Northwind Tech\Northwind Helpdesk\Northwind Helpdesk.exe")
                End If
            Else
            End If
        End If

    End Sub

    Private Sub PasswordCreatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasswordCreatorToolStripMenuItem.Click
        Label2.Text = "https://1password.com/password-generator"
        ' Before setup finishes, the null-conditional call skips navigation, but Label2 still
        ' changes.
        WebView21.CoreWebView2?.Navigate("https://1password.com/password-generator/")

    End Sub
    Private Sub PasswordTesterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasswordTesterToolStripMenuItem.Click
        Label2.Text = "https://www.grc.com/haystack.htm"
        WebView21.CoreWebView2?.Navigate("https://www.grc.com/haystack.htm")

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()

    End Sub
End Class
