Imports System.IO
Imports BraraVo
Imports Microsoft.Win32
Imports BraraVo.Tests.Form1Tests

Public Class Form2Tests
    Const Print = "System\CurrentControlSet\Control\Print"
    Const PointAndPrint = "Software\Policies\Microsoft\Windows NT\Printers\PointAndPrint"
    Const Rpc = "SOFTWARE\Policies\Microsoft\Windows NT\Printers\RPC"
    Shared ReadOnly SmbState As String = Path.Combine(RunDir, "powershell")

    ' The Advanced page as the program opens it: Form1's default instance, Settings tab, Advanced.
    Private Shared Function OpenAdvanced() As Form2
        Dim main = Global.BraraVo.My.MyProject.Forms.Form1
        main.Timer1.Enabled = False
        main.Show()
        Click(main.Label3)
        Click(main.Button64)
        Return Global.BraraVo.My.MyProject.Forms.Form2
    End Function

    Private Shared Sub CloseAll()
        Global.BraraVo.My.MyProject.Forms.Form2.Dispose()
        Global.BraraVo.My.MyProject.Forms.Form1.Dispose()
    End Sub

    Private Shared Function Value(key As String, name As String) As Object
        Return Registry.LocalMachine.OpenSubKey(key).GetValue(name)
    End Function

    <Fact>
    Public Sub Open_ShowsSmbAndPrinterStatus()
        Registry.LocalMachine.DeleteSubKeyTree(Print, False)
        Registry.LocalMachine.DeleteSubKeyTree(PointAndPrint, False)
        If Directory.Exists(SmbState) Then Directory.Delete(SmbState, True)
        Dim f = OpenAdvanced()
        Assert.True(f.Visible)
        Assert.Equal({"SMB 1.0 is Turned Off", "Allow", "False", "Disable", "Disable"}, {f.Label5.Text, f.Button2.Text, f.Label1.Text, f.Button7.Text, f.Button9.Text})
        CloseAll()

        Registry.LocalMachine.CreateSubKey(Print).SetValue("RpcAuthnLevelPrivacyEnabled", 0, RegistryValueKind.DWord)
        Registry.LocalMachine.CreateSubKey(PointAndPrint).SetValue("RestrictDriverInstallationToAdministrators", 0, RegistryValueKind.DWord)
        File.WriteAllText(Path.Combine(SmbState, "smb-EnableSMB1Protocol"), "True")
        File.WriteAllText(Path.Combine(SmbState, "smb-RequireSecuritySignature"), "True")
        File.WriteAllText(Path.Combine(SmbState, "smb-EnableInsecureGuestLogons"), "True")
        f = OpenAdvanced()
        Assert.Equal({"SMB 1.0 is Turned On", "Don't Allow", "True", "Enable", "Enable"}, {f.Label5.Text, f.Button2.Text, f.Label1.Text, f.Button7.Text, f.Button9.Text})
        CloseAll()
    End Sub

    <Fact>
    Public Sub GuestLogonsToggle_SetsBothSmbClientValues()
        If Directory.Exists(SmbState) Then Directory.Delete(SmbState, True)
        Dim f = OpenAdvanced()
        Click(f.Button2)
        Assert.Equal({"Don't Allow", "True", "False", "True"}, {f.Button2.Text, f.Label1.Text,
                     File.ReadAllText(Path.Combine(SmbState, "smb-RequireSecuritySignature")).Trim(),
                     File.ReadAllText(Path.Combine(SmbState, "smb-EnableInsecureGuestLogons")).Trim()})
        CloseAll()
        f = OpenAdvanced() ' opened again, the caption follows the guest logon setting
        Assert.Equal("Don't Allow", f.Button2.Text)
        Click(f.Button2)
        Assert.Equal({"Allow", "False", "False", "False"}, {f.Button2.Text, f.Label1.Text,
                     File.ReadAllText(Path.Combine(SmbState, "smb-RequireSecuritySignature")).Trim(),
                     File.ReadAllText(Path.Combine(SmbState, "smb-EnableInsecureGuestLogons")).Trim()})
        CloseAll()
    End Sub

    <Fact>
    Public Sub PrinterRpcPrivacy_TogglesRegistryValue()
        Registry.LocalMachine.DeleteSubKeyTree(Print, False)
        Dim f = OpenAdvanced()
        Click(f.Button7)
        Assert.Equal(0, Value(Print, "RpcAuthnLevelPrivacyEnabled"))
        Assert.Equal("Enable", f.Button7.Text)
        Click(f.Button7)
        Assert.Equal(1, Value(Print, "RpcAuthnLevelPrivacyEnabled"))
        Assert.Equal("Disable", f.Button7.Text)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PointAndPrintAdminOnly_TogglesPolicyAndRpcValues()
        Registry.LocalMachine.DeleteSubKeyTree(PointAndPrint, False)
        Dim f = OpenAdvanced()
        Click(f.Button9)
        Assert.Equal({0, 1, 0}, {Value(PointAndPrint, "RestrictDriverInstallationToAdministrators"), Value(Rpc, "RpcUseNamedPipeProtocol"), Value(Rpc, "RpcAuthentication")})
        Assert.Equal("Enable", f.Button9.Text)
        Click(f.Button9)
        Assert.Equal({1, 0, 1}, {Value(PointAndPrint, "RestrictDriverInstallationToAdministrators"), Value(Rpc, "RpcUseNamedPipeProtocol"), Value(Rpc, "RpcAuthentication")})
        Assert.Equal("Disable", f.Button9.Text)
        CloseAll()
    End Sub

    <Fact>
    Public Sub HelpLinksAndTools_OpenThroughStandIns()
        Dim f = OpenAdvanced()
        For Each b In {f.Button1, f.Button8, f.Button10, f.Button3, f.Button4}
            Click(b)
        Next
        CloseAll()
        For Each line In {"opened https://learn.microsoft.com/en-us/windows-server/storage/file-server/enable-insecure-guest-logons-smb2-and-smb3?tabs=powershell",
                          "opened https://support.microsoft.com/en-us/topic/managing-deployment-of-printer-rpc-binding-changes-for-cve-2021-1678-kb4599464-12a69652-30b9-3d61-d9f7-7201623a8b25",
                          "opened https://support.microsoft.com/en-us/topic/kb5005652-manage-new-point-and-print-default-driver-installation-behavior-cve-2021-34481-873642bf-2634-49c5-a23b-6d8e9a302872",
                          "ran control.exe /name Microsoft.NetworkAndSharingCenter /page Advanced", "ran optionalfeatures.exe"}
            Assert.True(Logged(line), line)
        Next
    End Sub

    <Fact>
    Public Sub CopyQuery_StartsPowerShellOnlyWhenNoneRuns()
        Dim f = OpenAdvanced()
        File.WriteAllText(StandInLog, "")
        Click(f.Button17)
        Assert.Equal("Get-SmbClientConfiguration | Select-Object EnableInsecureGuestLogons", Clipboard.GetText())
        Assert.True(PumpUntil(Function() File.ReadAllLines(StandInLog).Contains("ran powershell.exe "), 5))
        Dim running = Path.Combine(RunDir, "powershell.exe")
        File.Copy(Path.Combine(Folder, "IXRORIO_RAA_2.exe"), running, True)
        Using Process.Start(running)
            Threading.Thread.Sleep(300)
            Click(f.Button18)
            Assert.Equal("Get-SmbClientConfiguration | Select-Object RequireSecuritySignature", Clipboard.GetText())
            Threading.Thread.Sleep(500)
            Assert.Single(File.ReadAllLines(StandInLog), "ran powershell.exe ")
        End Using
        CloseAll()
    End Sub
End Class
