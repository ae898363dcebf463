Imports System.ComponentModel

Public Class Form2
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetValue returns Nothing when the key or value is missing, and a DWORD comes back as
        ' Integer. Assigning to Text turns Nothing into "" and 1 into "1".
        Dim PrintEncriptLevel = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Print\", "RpcAuthnLevelPrivacyEnabled", Nothing)
        Label9.Text = PrintEncriptLevel
        ' A missing value is treated like 1, so the button offers "Disable". A value other than
        ' empty, 0 or 1 leaves the caption "Enable | Disable", and a click then writes 0, since
        ' only the exact text "Enable" writes 1.
        If Label9.Text = "" Then
            Button7.Text = "Disable"
        Else
            If Label9.Text = "0" Then
                Button7.Text = "Enable"
            Else
                If Label9.Text = "1" Then
                    Button7.Text = "Disable"
                End If
            End If
        End If

        ' Same rules as the print value above, applied to Button9.
        Dim PrintServicesToAdm = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Policies\Microsoft\Windows NT\Printers\PointAndPrint\", "RestrictDriverInstallationToAdministrators", Nothing)
        Label10.Text = PrintServicesToAdm
        If Label10.Text = "" Then
            Button9.Text = "Disable"
        Else
            If Label10.Text = "0" Then
                Button9.Text = "Enable"
            Else
                If Label10.Text = "1" Then
                    Button9.Text = "Disable"
                End If
            End If
        End If

        ' These run in this order on the UI thread, and each one waits for PowerShell, so the form
        ' appears only after all three finish. Their labels drive Label5 and, through
        ' Label1_TextChanged, Button2's caption.
        Button5_Click(Button5, EventArgs.Empty) 'smb2
        Button13_Click(Button13, EventArgs.Empty) 'signature
        Button14_Click(Button14, EventArgs.Empty) 'inseqguestlogons

    End Sub


    ''' <summary>
    ''' Form1 is the default form instance. Its window goes back to normal whenever this form
    ''' closes, however it was closed.
    ''' </summary>
    Private Sub Form2_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Form1.WindowState = FormWindowState.Normal
    End Sub


    ' Insecure Guest Logon Click Event
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Process.Start with a URL goes through the shell's default handler. A failure, such as no
        ' handler for the link, is ignored.
        Try
            ' https://learn.microsoft.com/en-us/windows-server/storage/file-server/enable-insecure-guest-logons-smb2-and-smb3?tabs=powershell
            Dim url As String
            url = "https://learn.microsoft.com/en-us/windows-server/storage/file-server/enable-insecure-guest-logons-smb2-and-smb3?tabs=powershell"
            Process.Start(url)
        Catch ex As Exception
            'file not found exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the advanced sharing page of Network and Sharing Center. Unlike the other launches, a
    ''' failure here is not caught.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'click open advanced share
        Dim advancedSharing As New ProcessStartInfo("control.exe", "/name Microsoft.NetworkAndSharingCenter /page Advanced")
        advancedSharing.UseShellExecute = True
        Process.Start(advancedSharing)
    End Sub

    ''' <summary>
    ''' The settings change in pairs. "Allow" turns required signing off and insecure guest logons
    ''' on; any other caption turns both off. The guest logon refresh in Button16 or Button15 sets
    ''' the caption through Label1_TextChanged, so it changes only when the status did. The
    ''' Button13 call at the end re-reads signing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' InsecureGuestLogons
        If Button2.Text = "Allow" Then
            Try
                ' Button11 already calls Button16 itself, so guest logons are enabled twice in
                ' this branch. Each call starts its own PowerShell process and waits for it.
                Button11_Click(Button11, EventArgs.Empty)
                Button16_Click(Button16, EventArgs.Empty)
            Catch ex As UnauthorizedAccessException
            Catch ex As Exception
            End Try
        Else
            Try
                ' Button12 likewise calls Button15 itself, so guest logons are disabled twice
                ' here.
                Button12_Click(Button12, EventArgs.Empty) '' Set-SmbClientConfiguration -RequireSecuritySignature $false -Confirm:$false
                Button15_Click(Button15, EventArgs.Empty)
            Catch ex As UnauthorizedAccessException
            Catch ex As Exception
            End Try
        End If
        Button13_Click(Button13, EventArgs.Empty)
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        'SMB1
        Try
            ' Opens the Windows Features dialog, where SMB 1.0 is switched. A failure to start is
            ' ignored.
            Process.Start("optionalfeatures.exe")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' No Handles clause; only Form2_Load calls this. Output is read to the end before WaitForExit,
    ''' so the child cannot stall on a full pipe.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Try
            Dim smbQuery As New ProcessStartInfo("powershell.exe")
            ' Select-Object prints a table, for example a "EnableSMB1Protocol" header, a dash line
            ' and "False", so Label4 holds all of it, not just the value.
            smbQuery.Arguments = "-Command Get-SmbServerConfiguration | Select-Object EnableSMB1Protocol"
            smbQuery.RedirectStandardOutput = True
            smbQuery.UseShellExecute = False
            smbQuery.CreateNoWindow = True
            Dim powershell As Process = Process.Start(smbQuery)
            Dim SMB As String = powershell.StandardOutput.ReadToEnd()
            powershell.WaitForExit()
            SMB = SMB.Trim()
            Label4.Text = SMB

            ' Must follow the Label4 assignment, because Button6 only reads Label4. If anything
            ' above throws, Button6 is skipped and Label5 keeps its earlier text.
            Button6_Click(Button6, EventArgs.Empty)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any Label4 text containing "False" counts as off. Everything else, including empty output
    ''' when the cmdlet fails, shows "Turned On". Also has no Handles clause.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        Dim clistb As String = "False"
        If Label4.Text.Contains(clistb) Then
            Label5.Text = "SMB 1.0 is Turned Off"
        Else
            Label5.Text = "SMB 1.0 is Turned On"
        End If
    End Sub

    ''' <summary>
    ''' Writing under HKLM needs elevation. A failure is swallowed and the caption stays as it was,
    ''' so it still names the action not yet taken. Label9 is not refreshed after a write.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' EnableAuthEncryption
        If Button7.Text = "Enable" Then
            Try
                Dim regPath As String = "System\CurrentControlSet\Control\Print"
                Dim regKey As Microsoft.Win32.RegistryKey

                ' Opened writable. CreateSubKey covers a missing key, so regKey is not Nothing at
                ' SetValue.
                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath, True)

                If regKey Is Nothing Then
                    regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(regPath)
                End If


                ' Stored as a DWORD so that Form2_Load reads it back as "1".
                regKey.SetValue("RpcAuthnLevelPrivacyEnabled", 1, Microsoft.Win32.RegistryValueKind.DWord)
                regKey.Close()
                Button7.Text = "Disable"
            Catch ex As UnauthorizedAccessException
            Catch ex As Exception
            End Try
        Else
            Try
                Dim regPath As String = "System\CurrentControlSet\Control\Print"
                Dim regKey As Microsoft.Win32.RegistryKey

                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath, True)

                If regKey Is Nothing Then
                    regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(regPath)
                End If


                regKey.SetValue("RpcAuthnLevelPrivacyEnabled", 0, Microsoft.Win32.RegistryValueKind.DWord)
                regKey.Close()
                Button7.Text = "Enable"
            Catch ex As UnauthorizedAccessException
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            ' https://support.microsoft.com/en-us/topic/managing-deployment-of-printer-rpc-binding-changes-for-cve-2021-1678-kb4599464-12a69652-30b9-3d61-d9f7-7201623a8b25
            Dim url As String
            url = "https://support.microsoft.com/en-us/topic/managing-deployment-of-printer-rpc-binding-changes-for-cve-2021-1678-kb4599464-12a69652-30b9-3d61-d9f7-7201623a8b25"
            Process.Start(url)
        Catch ex As Exception
            'file not found exeption
        End Try
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Try
            Dim url As String
            url = "https://support.microsoft.com/en-us/topic/kb5005652-manage-new-point-and-print-default-driver-installation-behavior-cve-2021-34481-873642bf-2634-49c5-a23b-6d8e9a302872"
            Process.Start(url)
        Catch ex As Exception
            'file not found exeption
        End Try
    End Sub
    ' Print Driver Admin
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Enable writes RestrictDriverInstallationToAdministrators 1, RpcUseNamedPipeProtocol 0
        ' and RpcAuthentication 1; the other branch writes 0, 1 and 0. Only the first value is
        ' read back in Form2_Load. If a later write throws, the earlier ones stay and the caption
        ' does not change.
        If Button9.Text = "Enable" Then
            Try
                Dim regPath As String = "Software\Policies\Microsoft\Windows NT\Printers\PointAndPrint"
                Dim regKey As Microsoft.Win32.RegistryKey

                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath, True)

                If regKey Is Nothing Then
                    regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(regPath)
                End If


                regKey.SetValue("RestrictDriverInstallationToAdministrators", 1, Microsoft.Win32.RegistryValueKind.DWord)
                regKey.Close()

                Dim regPath2 As String = "SOFTWARE\Policies\Microsoft\Windows NT\Printers\RPC"
                Dim regKey2 As Microsoft.Win32.RegistryKey

                regKey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath2, True)

                If regKey2 Is Nothing Then
                    regKey2 = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(regPath2)
                End If

                regKey2.SetValue("RpcUseNamedPipeProtocol", 0, Microsoft.Win32.RegistryValueKind.DWord)
                regKey2.Close()

                ' This is the same key as regPath2, opened a second time.
                Dim regPath3 As String = "SOFTWARE\Policies\Microsoft\Windows NT\Printers\RPC"
                Dim regKey3 As Microsoft.Win32.RegistryKey

                regKey3 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath3, True)

                If regKey3 Is Nothing Then
                    regKey3 = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(regPath3)
                End If

                regKey3.SetValue("RpcAuthentication", 1, Microsoft.Win32.RegistryValueKind.DWord)
                regKey3.Close()

                Button9.Text = "Disable"
            Catch ex As UnauthorizedAccessException
            Catch ex As Exception
            End Try
        Else
            Try
                Dim regPath As String = "Software\Policies\Microsoft\Windows NT\Printers\PointAndPrint"
                Dim regKey As Microsoft.Win32.RegistryKey

                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath, True)

                If regKey Is Nothing Then
                    regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(regPath)
                End If


                regKey.SetValue("RestrictDriverInstallationToAdministrators", 0, Microsoft.Win32.RegistryValueKind.DWord)
                regKey.Close()

                Dim regPath2 As String = "SOFTWARE\Policies\Microsoft\Windows NT\Printers\RPC"
                Dim regKey2 As Microsoft.Win32.RegistryKey

                regKey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath2, True)

                If regKey2 Is Nothing Then
                    regKey2 = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(regPath2)
                End If

                regKey2.SetValue("RpcUseNamedPipeProtocol", 1, Microsoft.Win32.RegistryValueKind.DWord)
                regKey2.Close()

                Dim regPath3 As String = "SOFTWARE\Policies\Microsoft\Windows NT\Printers\RPC"
                Dim regKey3 As Microsoft.Win32.RegistryKey

                regKey3 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath3, True)

                If regKey3 Is Nothing Then
                    regKey3 = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(regPath3)
                End If

                regKey3.SetValue("RpcAuthentication", 0, Microsoft.Win32.RegistryValueKind.DWord)
                regKey3.Close()

                Button9.Text = "Enable"
            Catch ex As UnauthorizedAccessException
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Turns required signing off and then enables insecure guest logons through Button16, so a
    ''' direct click changes both settings. Output and error are read but not used, so a failed
    ''' cmdlet only shows in the refreshed labels.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Try
            '' Set-SmbClientConfiguration -RequireSecuritySignature $false -Confirm:$false
            Dim processStartInfo As New ProcessStartInfo

            processStartInfo.FileName = "powershell.exe"

            processStartInfo.Arguments = "-Command Set-SmbClientConfiguration -RequireSecuritySignature $false -Confirm:$false"

            processStartInfo.RedirectStandardOutput = True
            processStartInfo.RedirectStandardError = True
            processStartInfo.UseShellExecute = False
            processStartInfo.CreateNoWindow = True

            Dim process As New Process With {
                .StartInfo = processStartInfo
            }

            process.Start()
            process.WaitForExit()

            Dim output As String = process.StandardOutput.ReadToEnd()
            Dim errorOutput As String = process.StandardError.ReadToEnd()
            Button13_Click(Button13, EventArgs.Empty)
            Button16_Click(Button16, EventArgs.Empty) 'insecureguestlogons
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Turns required signing off and then disables insecure guest logons through Button15. Output
    ''' and error are read but not used.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Try
            '' Set-SmbClientConfiguration -RequireSecuritySignature $false -Confirm:$false
            Dim processStartInfo As New ProcessStartInfo

            processStartInfo.FileName = "powershell.exe"

            processStartInfo.Arguments = "-Command Set-SmbClientConfiguration -RequireSecuritySignature $false -Confirm:$false"

            processStartInfo.RedirectStandardOutput = True
            processStartInfo.RedirectStandardError = True
            processStartInfo.UseShellExecute = False
            processStartInfo.CreateNoWindow = True

            Dim process As New Process With {
                .StartInfo = processStartInfo
            }

            process.Start()
            process.WaitForExit()

            Dim output As String = process.StandardOutput.ReadToEnd()
            Dim errorOutput As String = process.StandardError.ReadToEnd()
            Button13_Click(Button13, EventArgs.Empty)
            Button15_Click(Button15, EventArgs.Empty) 'insecureguestlogons
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The doubled quotes pass the expression as one command, so PowerShell prints only True or
    ''' False. Output is read before WaitForExit.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Try
            ' Create a ProcessStartInfo object
            Dim processStartInfo As New ProcessStartInfo()

            ' Specify the PowerShell executable
            processStartInfo.FileName = "powershell.exe"

            ' Specify the PowerShell command to read the security signature for SMB client
            processStartInfo.Arguments = "-Command ""(Get-SmbClientConfiguration).RequireSecuritySignature"""

            ' Set the process start info to redirect output
            processStartInfo.RedirectStandardOutput = True
            processStartInfo.UseShellExecute = False
            processStartInfo.CreateNoWindow = True

            ' Create a Process object and set the start info
            Dim process As New Process()
            process.StartInfo = processStartInfo

            ' Start the process
            process.Start()

            ' Read the output
            Dim output As String = process.StandardOutput.ReadToEnd()

            ' Wait for the process to exit
            process.WaitForExit()

            ' Display the output in the label
            Label11.Text = output.Trim() ' Trim to remove leading/trailing whitespace

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Ends by refreshing Label1 through Button14.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Try
            ' Create a ProcessStartInfo object
            Dim processStartInfo As New ProcessStartInfo()

            ' Specify the PowerShell executable
            processStartInfo.FileName = "powershell.exe"

            ' Specify the PowerShell command
            processStartInfo.Arguments = "-Command Set-SmbClientConfiguration -EnableInsecureGuestLogons $true -Confirm:$false"

            ' Set the process start info to redirect output
            processStartInfo.RedirectStandardOutput = True
            processStartInfo.RedirectStandardError = True
            processStartInfo.UseShellExecute = False
            processStartInfo.CreateNoWindow = True

            ' Create a Process object and set the start info
            Dim process As New Process()
            process.StartInfo = processStartInfo

            ' Start the process
            process.Start()

            ' Wait for the process to exit
            process.WaitForExit()

            ' Read the output and error streams
            Dim output As String = process.StandardOutput.ReadToEnd()
            Dim errorOutput As String = process.StandardError.ReadToEnd()
            Button14_Click(Button14, EventArgs.Empty)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Try
            ' Create a ProcessStartInfo object
            Dim processStartInfo As New ProcessStartInfo()

            ' Specify the PowerShell executable
            processStartInfo.FileName = "powershell.exe"

            ' Specify the PowerShell command
            processStartInfo.Arguments = "-Command Set-SmbClientConfiguration -EnableInsecureGuestLogons $false -Confirm:$false"

            ' Set the process start info to redirect output
            processStartInfo.RedirectStandardOutput = True
            processStartInfo.RedirectStandardError = True
            processStartInfo.UseShellExecute = False
            processStartInfo.CreateNoWindow = True

            ' Create a Process object and set the start info
            Dim process As New Process()
            process.StartInfo = processStartInfo

            ' Start the process
            process.Start()

            ' Wait for the process to exit
            process.WaitForExit()

            ' Read the output and error streams
            Dim output As String = process.StandardOutput.ReadToEnd()
            Dim errorOutput As String = process.StandardError.ReadToEnd()
            Button14_Click(Button14, EventArgs.Empty)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Label1 shows the trimmed raw output; Label1_TextChanged sets Button2's caption from it.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Try
            ' Create a ProcessStartInfo object
            Dim processStartInfo As New ProcessStartInfo()

            ' Specify the PowerShell executable
            processStartInfo.FileName = "powershell.exe"

            ' Specify the PowerShell command to read the variable from SmbClientConfiguration
            processStartInfo.Arguments = "-Command ""(Get-SmbClientConfiguration).EnableInsecureGuestLogons"""

            ' Set the process start info to redirect output
            processStartInfo.RedirectStandardOutput = True
            processStartInfo.UseShellExecute = False
            processStartInfo.CreateNoWindow = True

            ' Create a Process object and set the start info
            Dim process As New Process()
            process.StartInfo = processStartInfo

            ' Start the process
            process.Start()

            ' Read the output
            Dim output As String = process.StandardOutput.ReadToEnd()

            ' Wait for the process to exit
            process.WaitForExit()

            ' Display the output in the label
            Label1.Text = output.Trim() ' Trim to remove leading/trailing whitespace

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Button2's caption follows the guest logon status, since "Allow" turns signing off as well
    ''' as "Don't Allow" does. Exactly "False" gives "Allow"; any other text, including empty
    ''' output, gives "Don't Allow". TextChanged fires only when the text really changes, so a
    ''' refresh that returns the same value keeps whatever caption Button2_Click set.
    ''' </summary>
    Private Sub Label1_TextChanged(sender As Object, e As EventArgs) Handles Label1.TextChanged
        If Label1.Text = "False" Then
            Button2.Enabled = True
            Button2.Text = "Allow"
        Else
            Button2.Enabled = True
            Button2.Text = "Don't Allow"
        End If
    End Sub

    ''' <summary>
    ''' Copies the query for the user to paste. A new PowerShell window opens only when no process
    ''' named "powershell" runs; otherwise the user pastes into an existing one.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Clipboard.Clear()
        Clipboard.SetText("Get-SmbClientConfiguration | Select-Object EnableInsecureGuestLogons")

        ' Get the running PowerShell processes
        Dim powershellProcesses As Process() = Process.GetProcessesByName("powershell")

        ' Check if any PowerShell process is already running
        If powershellProcesses.Length > 0 Then
        Else
            ' No PowerShell process is running, start a new one
            Process.Start("powershell.exe")
        End If
    End Sub

    ''' <summary>
    ''' Same as Button17, but for the signing query.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Clipboard.Clear()
        Clipboard.SetText("Get-SmbClientConfiguration | Select-Object RequireSecuritySignature")

        ' Get the running PowerShell processes
        Dim powershellProcesses As Process() = Process.GetProcessesByName("powershell")

        ' Check if any PowerShell process is already running
        If powershellProcesses.Length > 0 Then
        Else
            ' No PowerShell process is running, start a new one
            Process.Start("powershell.exe")
        End If
    End Sub

End Class
