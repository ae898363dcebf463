' Runs a step-by-step setup wizard in one window. Ten panels share one position and size, and the
' Next handler (Button12) and the Back handler (Button1) move between them by switching Visible.
' They choose the next step from the connectivity flag in TextBox1, the stored date in Label9, the
' chosen checkboxes and the first maintenance entry. Settings live in an INI file under the
' machine-wide application data folder, whose path is held in TextBox2; ReadINI and the writes on
' TextChanged and on Next keep that file matching the text boxes, so Load must fill TextBox2
' before any of them runs. Timers poll connectivity, watch for a setup process and move the
' offline step forward once a connection appears, and finishing or confirming on close starts
' companion programs from the application folder depending on a Run registry value.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Security.Permissions

Public Class Form1

    ''' <summary>
    ''' Declares the ANSI profile reader that ReadINI calls; the aliased declarations below bind
    ''' other profile functions from the same system library.
    ''' </summary>
    Private Declare Function GetPrivateProfileStringA Lib "kernel32" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' WritePrivateProfileString is the writer used throughout: every setting goes into section
    ''' MAIN of the file whose path is in TextBox2. Callers that pass a Date or other non-string
    ''' value rely on Visual Basic converting it to text in the current culture's format.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns the value of Key in Section of the given INI file, or the text "None" when the key,
    ''' section or file is missing. The 256-character buffer holds at most 255 characters plus the
    ''' terminating null, so a longer stored value comes back cut to 255 characters. Callers
    ''' throughout the form treat "None" as "never set", so a stored value that really is "None"
    ''' cannot be told apart from a missing one.
    ''' </summary>
    Private Function ReadINI(Section As String, Key As String, File As String) As String
        Dim sTemp As New System.Text.StringBuilder(256)
        Dim sDefault As String = "None"
        ' The count of copied characters is ignored; the buffer holds either the stored text or
        ' the default.
        GetPrivateProfileStringA(Section, Key, sDefault, sTemp, sTemp.Capacity, File)
        Return sTemp.ToString
    End Function

    Private strFilename As String
    Private uriSource As System.Uri
    Private fileDestination As String

    Private downloading As New System.Net.WebClient

    Private timerID As IntPtr = CType(0, IntPtr)
    Private downloadSpeed As Integer = 0
    Private maximumSpeed As Integer = 1
    Private averageSpeed As Integer = 2
    Private loopCount As Integer = 0
    Private byteCount As Integer = 0
    Private currBytes As Long
    Private prevBytes As Long
    Private downloadSize As Long = 0
    Private startTime As Long
    Private elapsedTime As TimeSpan
    Private timeLeft As TimeSpan
    Private timeLeftAverage As Double
    Private gradientBrush As LinearGradientBrush

    Private Sub DeleteDirectory(ByVal path As String)
        If Directory.Exists(path) Then
            ' Delete all files from the Directory
            For Each filepath As String In Directory.GetFiles(path)
                System.IO.File.Delete(filepath)
            Next
            ' Delete all child Directories
            For Each directorypath As String In Directory.GetDirectories(path)
                DeleteDirectory(directorypath)
            Next
            ' Delete a Directory
            Directory.Delete(path)
        End If
    End Sub

    ''' <summary>
    ''' Next button. Acts on the first visible panel in a fixed order of ElseIf tests, so each click
    ''' advances at most one step. Each branch hides every panel but the target and sets both
    ''' buttons, and some steps also write WDATE or DARKMODE to the INI. The final branch starts
    ''' companion programs and closes the form.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        ' On Error Resume Next makes any failing statement, such as a registry read, a process
        ' start, an INI write or a failed date conversion, be skipped, and the handler carries on
        ' with the next one.
        On Error Resume Next

        ' Rereads the stored date on every click, so the comparisons with Today below see what the
        ' date step last saved rather than what Load left in Label9.
        Label9.Text = ReadINI("MAIN", "WDATE", TextBox2.Text)

        If Panel1.Visible = True Then
            ' From the welcome page: an empty first maintenance entry sends the user to the entry
            ' step Panel6. The value "None", which ReadINI returns for a missing key and Load may
            ' have written back, does the same and also clears all three entries. Any other value
            ' goes to Panel7, which shows the entries already set.
            If TextBox33.Text = "" Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = True
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Panel10.Visible = False
                Button1.Enabled = False
                Button12.Enabled = True
            ElseIf Panel1.Visible = True Then
                If TextBox33.Text = "None" Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = True
                    Panel7.Visible = False
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Panel10.Visible = False
                    ' Clearing these raises their TextChanged handlers, which write the empty
                    ' strings back to the INI, so a stored "None" is replaced by an empty value.
                    TextBox33.Text = ""
                    TextBox34.Text = ""
                    TextBox35.Text = ""
                    Button1.Enabled = False
                    Button12.Enabled = True
                Else
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = True
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Panel10.Visible = False
                    Button1.Enabled = False
                    Button12.Enabled = True
                End If
            End If

        ElseIf Panel6.Visible = True Then
            ' Label9 holds the WDATE text and is compared with today's date. When the saved date
            ' is today the user goes to the choice step Panel2; any other date goes to Panel8.
            If Label9.Text = Today Then
                Panel1.Visible = False
                Panel2.Visible = True
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Panel10.Visible = False
                Button1.Enabled = True
                Button12.Enabled = True
            ElseIf Panel6.Visible = True Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = True
                Panel9.Visible = False
                Panel10.Visible = False
                Button1.Enabled = True
                Button12.Enabled = True
            End If

        ElseIf Panel7.Visible = True Then
            ' Same routing as from Panel6, but on the Panel2 path focus moves to CheckBox1 and
            ' Next stays enabled only while one of the two options is checked. The user must
            ' therefore pick one before continuing.
            If Label9.Text = Today Then
                Panel1.Visible = False
                Panel2.Visible = True
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Panel10.Visible = False
                Button12.Enabled = False
                CheckBox1.Select()
                Button1.Enabled = True
                If CheckBox1.Checked = True Then
                    Button12.Enabled = True
                ElseIf CheckBox2.Checked = True Then
                    Button12.Enabled = True
                Else
                    Button12.Enabled = False
                End If
            ElseIf Panel7.Visible = True Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = True
                Panel9.Visible = False
                Panel10.Visible = False
                Button1.Enabled = True
                Button12.Enabled = True
            End If

        ElseIf Panel2.Visible = True Then

            ' CheckBox1 leads to the date step Panel3; CheckBox2 skips it and goes straight to the
            ' connectivity step. With neither box checked nothing changes, and the checkbox
            ' handlers disable Next in that case.
            If CheckBox1.Checked = True Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = True
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Panel10.Visible = False
                Button1.Enabled = True
                Button12.Enabled = False
            ElseIf CheckBox2.Checked = True Then
                ' TextBox1 holds "online" or "offonline" as set by the ping handlers; Panel4 is
                ' the offline step and Panel9 the online one. If TextBox1 holds neither value, the
                ' click changes nothing. That happens when no ping has yet succeeded or thrown.
                If TextBox1.Text = "offonline" Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = True
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = False
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Panel10.Visible = False
                    Button1.Enabled = True
                    Button12.Enabled = True
                ElseIf TextBox1.Text = "online" Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = False
                    Panel8.Visible = False
                    Panel9.Visible = True
                    Panel10.Visible = False
                    Button1.Enabled = True
                    Button12.Enabled = True
                End If
            End If

        ElseIf Panel8.Visible = True Then
            ' From Panel8 the same connectivity test picks Panel4 or Panel9. In the offline case
            ' Next stays disabled until Timer5, started from Button52, sees a connection and
            ' enables it.
            If TextBox1.Text = "offonline" Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = True
                Panel5.Visible = False
                Panel6.Visible = False
                Panel8.Visible = False
                Panel7.Visible = False
                Panel9.Visible = False
                Panel10.Visible = False
                Button1.Enabled = True
                Button12.Enabled = False
            ElseIf Panel8.Visible = True Then
                If TextBox1.Text = "online" Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = False
                    Panel8.Visible = False
                    Panel9.Visible = True
                    Panel10.Visible = False
                    Button1.Enabled = True
                    Button12.Enabled = True
                End If
            End If

        ElseIf Panel3.Visible = True Then
            ' Leaving the date step saves DateTimePicker1's value as WDATE, and the next
            ' comparisons with Today read it back from there. The date is stored as text in the
            ' current culture's format, so it must stay readable as a date in that culture for
            ' those comparisons.
            If TextBox1.Text = "offonline" Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = True
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Panel10.Visible = False
                Button1.Enabled = True
                Button12.Enabled = True
                WritePrivateProfileString("MAIN", "WDATE", DateTimePicker1.Value, TextBox2.Text)
            ElseIf Panel3.Visible = True Then
                If TextBox1.Text = "online" Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel8.Visible = False
                    Panel7.Visible = False
                    Panel9.Visible = True
                    Panel10.Visible = False
                    Button1.Enabled = True
                    Button12.Enabled = True
                    WritePrivateProfileString("MAIN", "WDATE", DateTimePicker1.Value, TextBox2.Text)
                End If
            End If

        ElseIf Panel4.Visible = True Then

            ' Both connectivity steps lead to Panel5, the step with the driver support buttons.
            Panel1.Visible = False
            Panel2.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
            Panel8.Visible = False
            Panel9.Visible = False
            Panel10.Visible = False
            Button1.Enabled = True
            Button12.Enabled = True

        ElseIf Panel9.Visible = True Then

            Panel1.Visible = False
            Panel2.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
            Panel8.Visible = False
            Panel9.Visible = False
            Panel10.Visible = False
            Button1.Enabled = True
            Button12.Enabled = True

        ElseIf Panel5.Visible = True Then

            ' Panel5 leads to the last step Panel10 and relabels Next as "Finish"; the Back
            ' handler sets "Next" again when leaving Panel10.
            Panel1.Visible = False
            Panel2.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False
            Panel8.Visible = False
            Panel9.Visible = False
            Panel10.Visible = True
            Button1.Enabled = True
            Button12.Enabled = True
            Button12.Text = "Finish"

        ElseIf Panel10.Visible = True Then

            ' Button3 reads "Enable" while the light theme is shown, so the stored DARKMODE value
            ' matches the theme on screen at the moment of finishing.
            If Button3.Text = "Enable" Then
                WritePrivateProfileString("MAIN", "DARKMODE", "OFF", TextBox2.Text)

            Else
                WritePrivateProfileString("MAIN", "DARKMODE", "ON", TextBox2.Text)
            End If

            ' Reads the same Run value from the native and the 32-bit WOW6432Node registry views.
            ' GetValue returns Nothing when the key or value is absent, and assigning Nothing to
            ' Text leaves the box empty.
            TextBox7.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run\", "Parks Computers Support", Nothing)
            TextBox8.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\Microsoft\Windows\CurrentVersion\Run\", "Parks Computers Support", Nothing)

            ' Any non-empty string compares greater than "", so this tests that the autorun entry
            ' exists. When it exists in either view, IXRORIO_RAA_1.exe is started alongside the
            ' main app.
            If TextBox7.Text > "" Then
                Process.Start(Application.StartupPath & "\IXRORIO_RAA_1.exe")
                Process.Start(Application.StartupPath & "\Parks Computers Support.exe")
                Me.Close()
            Else
                If TextBox8.Text > "" Then
                    Process.Start(Application.StartupPath & "\IXRORIO_RAA_1.exe")
                    Process.Start(Application.StartupPath & "\Parks Computers Support.exe")
                    Me.Close()
                Else
                    ' With no Run value in either view, only the support program is started before
                    ' the form closes. Panel10 is still visible, so the Closing handler skips its
                    ' prompt.
                    Process.Start(Application.StartupPath & "\Parks Computers Support.exe")
                    Me.Close()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Back button. Like Next, it acts on the first visible panel in a chain of ElseIf tests, and
    ''' it also places the target panel at the shared location and size. No branch shows the welcome
    ''' page Panel1, so Back cannot return there.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        On Error Resume Next

        ' Reloads WDATE and, when it holds a real value rather than an empty string or "None",
        ' puts it back into DateTimePicker1, so returning to the date step shows the saved date. A
        ' value that cannot convert to a date is skipped by On Error Resume Next.
        Label9.Text = ReadINI("MAIN", "WDATE", TextBox2.Text)

        If Label9.Text = "" Then
        Else
            If Label9.Text = "None" Then
            Else
                DateTimePicker1.Value = Label9.Text
            End If
        End If

        ' From Panel5, Back goes to whichever connectivity step matches TextBox1 and restores the
        ' Next caption. If TextBox1 holds neither value, the click does nothing here.
        If Panel5.Visible = True Then
            If TextBox1.Text = "offonline" Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = True
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Button1.Enabled = True
                Button12.Text = "Next"
                Panel4.Location = New System.Drawing.Point(12, 12)
                Panel4.Size = New System.Drawing.Size(609, 380)
            ElseIf Panel5.Visible = True Then
                If TextBox1.Text = "online" Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = False
                    Panel8.Visible = False
                    Panel9.Visible = True
                    Button1.Enabled = True
                    Button12.Text = "Next"
                    Panel9.Location = New System.Drawing.Point(12, 12)
                    Panel9.Size = New System.Drawing.Size(609, 380)
                End If
            End If
        ElseIf Panel10.Visible = True Then

            ' From the final step back to Panel5; the caption changed to "Finish" on the way
            ' forward becomes "Next" again.
            Panel1.Visible = False
            Panel2.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = True
            Panel6.Visible = False
            Panel7.Visible = False
            Panel8.Visible = False
            Panel9.Visible = False
            Panel10.Visible = False
            Button1.Enabled = True
            Button12.Enabled = True
            Button12.Text = "Next"
            Panel5.Location = New System.Drawing.Point(12, 12)
            Panel5.Size = New System.Drawing.Size(609, 380)

        ElseIf Panel9.Visible = True Then
            ' From the online step: a WDATE equal to today, or the missing-key value "None",
            ' returns to the choice step Panel2; any other saved date returns to Panel8.
            If Label9.Text = Today Then
                Panel1.Visible = False
                Panel2.Visible = True
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Button1.Enabled = True
                Button12.Text = "Next"
                Panel2.Location = New System.Drawing.Point(12, 12)
                Panel2.Size = New System.Drawing.Size(609, 380)
            ElseIf Panel9.Visible = True Then
                If Label9.Text = "None" Then
                    Panel1.Visible = False
                    Panel2.Visible = True
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = False
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Button1.Enabled = True
                    Button12.Text = "Next"
                    Panel2.Location = New System.Drawing.Point(12, 12)
                    Panel2.Size = New System.Drawing.Size(609, 380)
                ElseIf Panel9.Visible = True Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = False
                    Panel8.Visible = True
                    Panel9.Visible = False
                    Button1.Enabled = True
                    Button12.Text = "Next"
                    Button12.Enabled = True
                    Panel3.Location = New System.Drawing.Point(12, 12)
                    Panel3.Size = New System.Drawing.Size(609, 380)
                End If
            End If
        ElseIf Panel4.Visible = True Then
            ' From the offline step: the same test without the "None" case, so today goes back to
            ' Panel2 and anything else to Panel8.
            If Label9.Text = Today Then
                Panel1.Visible = False
                Panel2.Visible = True
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = False
                Panel9.Visible = False
                Button1.Enabled = True
                Button12.Text = "Next"
                Panel2.Location = New System.Drawing.Point(12, 12)
                Panel2.Size = New System.Drawing.Size(609, 380)
            ElseIf Panel4.Visible = True Then
                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = False
                Panel8.Visible = True
                Panel9.Visible = False
                Button1.Enabled = True
                Button12.Text = "Next"
                Panel3.Location = New System.Drawing.Point(12, 12)
                Panel3.Size = New System.Drawing.Size(609, 380)
            End If

        ElseIf Panel3.Visible = True Then

            ' From the date step back to the choice step Panel2, with Next enabled so the current
            ' choice can be confirmed again.
            Panel1.Visible = False
            Panel2.Visible = True
            Panel3.Visible = False
            Panel4.Visible = False
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False
            Panel8.Visible = False
            Panel9.Visible = False
            Button12.Enabled = True
            Panel3.Location = New System.Drawing.Point(12, 12)
            Panel3.Size = New System.Drawing.Size(609, 380)

        Else

            If Panel3.Visible = True Then

                Panel1.Visible = False
                Panel2.Visible = False
                Panel3.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel6.Visible = False
                Panel7.Visible = True
                Panel8.Visible = False
                Panel9.Visible = False
                Button12.Enabled = True
                Panel7.Location = New System.Drawing.Point(12, 12)
                Panel7.Size = New System.Drawing.Size(609, 380)

            End If

            ' The remaining steps are handled by separate If blocks, not ElseIf, so each block
            ' sees the visibility left by the blocks before it. From Panel8, Back goes to Panel6
            ' when the first maintenance entry is empty and to Panel7 otherwise, and Back is
            ' disabled because those are the first steps after the welcome page.
            If Panel8.Visible = True Then
                If TextBox33.Text = "" Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = True
                    Panel7.Visible = False
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Button1.Enabled = False
                    Button12.Enabled = True
                    Panel3.Location = New System.Drawing.Point(12, 12)
                    Panel3.Size = New System.Drawing.Size(609, 380)
                ElseIf Panel8.Visible = True Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = True
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Button1.Enabled = False
                    Button12.Enabled = True
                    Panel7.Location = New System.Drawing.Point(12, 12)
                    Panel7.Size = New System.Drawing.Size(609, 380)
                End If
            End If

            ' Panel2 follows the same rule as Panel8. When the Panel8 block above has already run,
            ' Panel2 is hidden, so this block does not also fire in that click.
            If Panel2.Visible = True Then

                If TextBox33.Text = "" Then
                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = True
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Button1.Enabled = False
                    Button12.Enabled = True
                    Panel3.Location = New System.Drawing.Point(12, 12)
                    Panel3.Size = New System.Drawing.Size(609, 380)
                ElseIf Panel2.Visible = True Then

                    Panel1.Visible = False
                    Panel2.Visible = False
                    Panel3.Visible = False
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = False
                    Panel7.Visible = True
                    Panel8.Visible = False
                    Panel9.Visible = False
                    Button1.Enabled = False
                    Button12.Enabled = True
                    Panel7.Location = New System.Drawing.Point(12, 12)
                    Panel7.Size = New System.Drawing.Size(609, 380)
                End If
            End If

            ' These two checks run on the panel just shown by the blocks above, so Back ends up
            ' disabled whenever Panel6 or Panel7 is visible after the click.
            If Panel7.Visible = True Then

                Button1.Enabled = False

            End If

            If Panel6.Visible = True Then

                Button1.Enabled = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Keeps CheckBox1 and CheckBox2 mutually exclusive and enables Next only while one of them is
    ''' checked. Unchecking the other box from code raises that box's CheckedChanged; that handler
    ''' sees this box checked and only sets the same state again. Setting Checked to the value it
    ''' already has raises no event, so the pair settles after one extra call.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
            Button12.Enabled = True
        Else
            If CheckBox2.Checked = True Then
                CheckBox1.Checked = False
                Button12.Enabled = True
            Else
                Button12.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the CheckBox1 handler with the two boxes swapped.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
            Button12.Enabled = True
        Else
            If CheckBox1.Checked = True Then
                CheckBox2.Checked = False
                Button12.Enabled = True
            Else
                Button12.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prepares the wizard: sizes the window, builds the INI paths, replaces the data INI by
    ''' download, loads the three maintenance entries and the saved date, stacks the panels and
    ''' applies the saved theme. Errors are skipped line by line, so a failed registry read or
    ''' download leaves the affected box or file as it was and loading continues.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        On Error Resume Next

        ' Fixes the window size and centres it on screen; the panels below all use one location
        ' and size that fit inside this client area.
        Me.Size = New System.Drawing.Size(647, 505)
        Me.CenterToScreen()

        Panel1.Location = New System.Drawing.Point(12, 12)
        Panel1.Size = New System.Drawing.Size(609, 380)

        ' Reads the machine-wide application data folder from the Shell Folders registry key. If
        ' the value is missing, ADFolder is Nothing and the concatenation still yields a path, one
        ' that starts with a backslash.
        Dim ADFolder As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        ' TextBox2 holds the settings INI path used by every ReadINI and WritePrivateProfileString
        ' call. It must be filled before any of them run, including the TextChanged handlers
        ' raised later in Load.
        TextBox2.Text = (ADFolder & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini")
        Dim ADFolder2 As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        ' TextBox4 holds the path of the data INI that is refreshed below, and TextBox6 keeps the
        ' bare folder so the directory chain can be created.
        TextBox4.Text = (ADFolder2 & "\Northwind Tech\IXRORIO\IXRORIOData.ini")
        TextBox6.Text = (ADFolder2)
        ' TextBox3 receives the Windows build number as text; Button52 uses it to choose how to
        ' open the network list.
        Dim WinBuild As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\", "CurrentBuild", Nothing)
        TextBox3.Text = (WinBuild)

        ' The data INI is replaced on every start. An existing copy is deleted first because
        ' DownloadFile without the overwrite flag fails when the target exists. When the file is
        ' absent, the folder chain is created first so the download has somewhere to write. If the
        ' download fails after the delete, the data INI is left missing.
        If My.Computer.FileSystem.FileExists((TextBox4.Text)) Then
            My.Computer.FileSystem.DeleteFile((TextBox4.Text))
            My.Computer.Network.DownloadFile("https://www.brasavio.com/download/ixrorio/ixrorio13/IXRORIOData.ini", TextBox4.Text)
        Else
            My.Computer.FileSystem.CreateDirectory((TextBox6.Text & "\Northwind Tech\IXRORIO\"))
            My.Computer.Network.DownloadFile("https://www.brasavio.com/download/ixrorio/ixrorio13/IXRORIOData.ini", TextBox4.Text)
        End If

        ' Loads the three maintenance entries. Each assignment raises TextChanged, which writes
        ' the value straight back to the INI, so a missing key stores the literal "None" in the
        ' file; the Next handler on the welcome page later treats that as not configured.
        Button2_Click(Button2, System.EventArgs.Empty)

        TextBox33.Text = ReadINI("MAIN", "DUL2", TextBox2.Text)
        TextBox34.Text = ReadINI("MAIN", "DSL2", TextBox2.Text)
        TextBox35.Text = ReadINI("MAIN", "AVL2", TextBox2.Text)

        Dim sNow As String

        sNow = Now()

        Dim dtNow As DateTime

        dtNow = Convert.ToDateTime(sNow)

        If Label9.Text = "dd-MMM-yy" Then
            Dim sDate As String

            sDate = Label9.Text

            Dim sDate_12 As DateTime
            sDate_12 = DateTime.ParseExact(sDate, "M/d/yyyy", Nothing)

            ' A string with the custom format.

            Dim sFormatted As String
            sFormatted = sDate_12.ToString("d.M.yyyy")
            Label9.Text = sFormatted

        End If

        ' Loads WDATE into Label9 for the checks below. The Next and Back handlers reread WDATE on
        ' each click, so what Load leaves in Label9 matters only for display until then.
        Label9.Text = ReadINI("MAIN", "WDATE", TextBox2.Text)

        If Label9.Text = "" Then
        Else
            DateTimePicker1.Value = Today
            Label9.Text = Today
        End If

        If Label9.Text = "None" Then
        Else
            DateTimePicker1.Value = Today
            Label9.Text = Today
        End If

        If Label9.Text = "" Then
        Else
            ' DateDiff with "d" counts calendar-day boundaries from now to the date in Label9, so
            ' the same day gives 0, tomorrow gives 1 and yesterday gives -1, whatever the time of
            ' day.
            Label10.Text = DateDiff("d", Now, Label9.Text)
        End If

        ' Stacks all ten panels at the same point and size, so Visible alone decides which step is
        ' shown.
        Panel1.Location = New System.Drawing.Point(12, 12)
        Panel1.Size = New System.Drawing.Size(609, 380)

        Panel2.Location = New System.Drawing.Point(12, 12)
        Panel2.Size = New System.Drawing.Size(609, 380)

        Panel3.Location = New System.Drawing.Point(12, 12)
        Panel3.Size = New System.Drawing.Size(609, 380)

        Panel4.Location = New System.Drawing.Point(12, 12)
        Panel4.Size = New System.Drawing.Size(609, 380)

        Panel5.Location = New System.Drawing.Point(12, 12)
        Panel5.Size = New System.Drawing.Size(609, 380)

        Panel6.Location = New System.Drawing.Point(12, 12)
        Panel6.Size = New System.Drawing.Size(609, 380)

        Panel7.Location = New System.Drawing.Point(12, 12)
        Panel7.Size = New System.Drawing.Size(609, 380)

        Panel8.Location = New System.Drawing.Point(12, 12)
        Panel8.Size = New System.Drawing.Size(609, 380)

        Panel9.Location = New System.Drawing.Point(12, 12)
        Panel9.Size = New System.Drawing.Size(609, 380)

        Panel10.Location = New System.Drawing.Point(12, 12)
        Panel10.Size = New System.Drawing.Size(609, 380)

        ' The saved theme is applied last, after the panels are in place. Button3_Click toggles by
        ' Button3's caption, so calling it here gives the dark theme only while the caption still
        ' reads "Enable", and it writes DARKMODE=ON again.
        Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)

        If Label79.Text = "ON" Then
            Button3_Click(Button3, System.EventArgs.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Four checkboxes on the date step act as mutually exclusive presets for DateTimePicker1.
    ''' Click is raised only by the user, so clearing the other boxes from code does not run their
    ''' handlers. This box sets the picker to today; unchecking it restores the saved WDATE text
    ''' from Label9, and On Error Resume Next skips that when Label9 does not hold a date.
    ''' </summary>
    Private Sub CheckBox4_Click(sender As Object, e As EventArgs) Handles CheckBox4.Click

        On Error Resume Next

        If CheckBox4.Checked = True Then
            DateTimePicker1.Value = Today
            CheckBox3.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            Button12.Enabled = True
        ElseIf CheckBox4.Checked = False Then
            Button12.Enabled = False
            DateTimePicker1.Value = Label9.Text
        End If

    End Sub

    ''' <summary>
    ''' Adds 30 days to the picker's current value, not to today. With today shown it becomes today
    ''' plus 30, but if another preset has already moved it 365 days ahead, checking this box gives
    ''' 395 days ahead. Unchecking disables Next and returns the picker to today.
    ''' </summary>
    Private Sub CheckBox6_Click(sender As Object, e As EventArgs) Handles CheckBox6.Click

        If CheckBox6.Checked = True Then
            DateTimePicker1.Value = DateTimePicker1.Value.AddDays(30)
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            Button12.Enabled = True
        ElseIf CheckBox6.Checked = False Then
            Button12.Enabled = False
            DateTimePicker1.Value = Today
        End If

    End Sub

    ''' <summary>
    ''' Same as the 30-day preset with 365 days, counted from whatever the picker holds.
    ''' </summary>
    Private Sub CheckBox5_Click(sender As Object, e As EventArgs) Handles CheckBox5.Click

        If CheckBox5.Checked = True Then
            DateTimePicker1.Value = DateTimePicker1.Value.AddDays(365)
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox6.Checked = False
            Button12.Enabled = True
        ElseIf CheckBox6.Checked = False Then
            Button12.Enabled = False
            DateTimePicker1.Value = Today
        End If

    End Sub

    ''' <summary>
    ''' Same pattern with 1095 days, three times 365, counted from the picker's current value.
    ''' </summary>
    Private Sub CheckBox3_Click(sender As Object, e As EventArgs) Handles CheckBox3.Click

        If CheckBox3.Checked = True Then
            DateTimePicker1.Value = DateTimePicker1.Value.AddDays(1095)
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            Button12.Enabled = True
        ElseIf CheckBox5.Checked = False Then
            Button12.Enabled = False
            DateTimePicker1.Value = Today
        End If

    End Sub

    ''' <summary>
    ''' Opens the list of wireless networks. For the two build numbers named here it runs the
    ''' network dialog through rundll32, minimised with focus; any other build opens the
    ''' ms-availablenetworks: settings URI through the shell.
    ''' </summary>
    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click

        If TextBox3.Text = "7600" Then
            Shell("C:\WINDOWS\system32\rundll32.exe van.dll,RunVAN", AppWinStyle.MinimizedFocus)
        ElseIf TextBox3.Text = "7601" Then
            Shell("C:\WINDOWS\system32\rundll32.exe van.dll,RunVAN", AppWinStyle.MinimizedFocus)
        Else
            System.Diagnostics.Process.Start("ms-availablenetworks:")
        End If

        ' Starts Timer5, which moves the offline step Panel4 on to Panel9 once TextBox1 reports
        ' "online".
        Timer5.Enabled = True

    End Sub

    ''' <summary>
    ''' Each of these six buttons opens a fixed manufacturer driver or support page through
    ''' Process.Start, which hands the address to the default browser. A failure to launch is
    ''' skipped by On Error Resume Next.
    ''' </summary>
    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click

        On Error Resume Next

        Dim HP As String = "https://support.hp.com/us-en/drivers/printers"
        Process.Start(HP)

    End Sub

    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click

        On Error Resume Next

        Dim HP As String = "https://epson.com/Support/sl/s"
        Process.Start(HP)

    End Sub

    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click

        On Error Resume Next

        Dim HP As String = "https://www.brother-usa.com/brother-support/driver-downloads"
        Process.Start(HP)

    End Sub

    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click

        On Error Resume Next

        Dim HP As String = "https://www.usa.canon.com/internet/portal/us/home/support/drivers-downloads"
        Process.Start(HP)

    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click

        On Error Resume Next

        Dim HP As String = "https://www.kodak.com/en/consumer/page/support"
        Process.Start(HP)

    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click

        On Error Resume Next

        Dim HP As String = "https://www.dell.com/support/home/en-us?app=drivers&c=us&l=en&~ck=mn"
        Process.Start(HP)

    End Sub

    ''' <summary>
    ''' Periodic connectivity check that sets the flag the Next and Back handlers and Timer5 use to
    ''' choose between the online and offline steps.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick

        Try
            ' Ping returning False leaves TextBox1 unchanged; only an exception, such as a host
            ' name that cannot be resolved, sets "offonline". The ping runs on the UI thread, so
            ' the window does not respond until the reply or the timeout arrives.
            If My.Computer.Network.Ping("www.brasavio.com") Then TextBox1.Text = "online"
        Catch ex As Exception
            TextBox1.Text = "offonline"

        End Try

    End Sub

    ''' <summary>
    ''' Has no Handles clause; Load calls it directly to reload the three entries from the INI, and
    ''' each assignment writes back through TextChanged.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)

        TextBox33.Text = ReadINI("MAIN", "DUL2", TextBox2.Text)
        TextBox34.Text = ReadINI("MAIN", "DSL2", TextBox2.Text)
        TextBox35.Text = ReadINI("MAIN", "AVL2", TextBox2.Text)

    End Sub

    ''' <summary>
    ''' Each of the three clear buttons empties one entry; TextChanged then stores the empty value,
    ''' which the Next handler on the welcome page treats as not configured.
    ''' </summary>
    Private Sub Button67_Click(sender As Object, e As EventArgs) Handles Button67.Click

        TextBox33.Text = ""

    End Sub

    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click

        TextBox34.Text = ""

    End Sub

    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click

        TextBox35.Text = ""

    End Sub

    ''' <summary>
    ''' Lets the user pick any file for the first maintenance entry, starting at the root of drive
    ''' C.
    ''' </summary>
    Private Sub Button70_Click(sender As Object, e As EventArgs) Handles Button70.Click

        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Title = "Open File Dialog"
        openFileDialog1.InitialDirectory = "C:\"
        ' The filter holds two identical "All files" entries; FilterIndex is 1-based, so 2 selects
        ' the second of them.
        openFileDialog1.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        ' Only an OK result changes TextBox33, so cancelling leaves the previous entry and the INI
        ' untouched.
        If (openFileDialog1.ShowDialog() = DialogResult.OK) Then
            Dim selectedFileName As String = (openFileDialog1.FileName)
            TextBox33.Text = selectedFileName
        End If

    End Sub

    ''' <summary>
    ''' Same dialog as Button70, but the chosen path goes into the second entry, TextBox34.
    ''' </summary>
    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click

        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Title = "Open File Dialog"
        openFileDialog1.InitialDirectory = "C:\"
        openFileDialog1.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If (openFileDialog1.ShowDialog() = DialogResult.OK) Then
            Dim selectedFileName As String = (openFileDialog1.FileName)
            TextBox34.Text = selectedFileName
        End If

    End Sub

    ''' <summary>
    ''' Same dialog again for the third entry, TextBox35.
    ''' </summary>
    Private Sub Button73_Click(sender As Object, e As EventArgs) Handles Button73.Click

        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Title = "Open File Dialog"
        openFileDialog1.InitialDirectory = "C:\"
        openFileDialog1.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If (openFileDialog1.ShowDialog() = DialogResult.OK) Then
            Dim selectedFileName As String = (openFileDialog1.FileName)
            TextBox35.Text = selectedFileName
        End If

    End Sub

    ''' <summary>
    ''' Fills the three entries with built-in defaults: the storage settings URI, the built-in
    ''' defragmenter and the Windows Security URI. Each assignment is saved to the INI by
    ''' TextChanged.
    ''' </summary>
    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click

        TextBox33.Text = "ms-settings:storagesense"
        TextBox34.Text = "dfrgui.exe"
        TextBox35.Text = "windowsdefender:"

    End Sub

    ''' <summary>
    ''' Finds installed tools for the second and third entries by scanning the program folders,
    ''' falling back to the built-in defaults when nothing matches. The first entry always gets the
    ''' storage settings URI.
    ''' </summary>
    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click

        ' Refresh makes each box repaint at once, because the search below runs on the UI thread
        ' and nothing else is painted until it returns. Every interim value, including
        ' "Scanning...", is also written to the INI by TextChanged.
        TextBox33.Text = "Scanning..."
        TextBox33.Refresh()
        TextBox34.Text = "Scanning..."
        TextBox34.Refresh()
        TextBox35.Text = "Scanning..."
        TextBox35.Refresh()
        ' Disables the default, scan and navigation buttons while the entries are being filled;
        ' all four are enabled again at the end.
        Button65.Enabled = False
        Button66.Enabled = False
        Button12.Enabled = False
        Button1.Enabled = False
        TextBox33.Text = "ms-settings:storagesense"

        ' Both lookup sets use OrdinalIgnoreCase, so a file whose name differs from an entry only
        ' in letter case still matches.
        Dim diskUtilityProgram As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "DiskDefrag.exe", "ultradefrag.exe", "SmartDefrag.exe",
        "Defraggler64.exe", "Defraggler.exe", "PerfectDisk.exe"
        }

        Dim antivirusPrograms As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "VPC32.exe", "SymCorpUI.exe", "a2start.exe", "sbamui.exe", "egui.exe",
        "McUICnt.exe", "seccenter.exe", "avp.exe", "starter.exe", "ShorcutLauncher.exe",
        "uiStub.exe", "avcenter.exe", "AvastUI.exe", "avgui.exe", "PccNT.exe",
        "trigger.exe", "fs_ui_32.exe", "iptray.exe", "SophosUI.exe", "WRSA.exe",
        "mbam.exe", "SUPERAntiSpyware.exe", "EPConsole.exe", "NortonUI.exe", "mc-launch.exe"
        }

        ' Only the two standard program folders on drive C are searched, in this order, so a match
        ' under the first wins.
        Dim searchDirs As String() = {"C:\Program Files", "C:\Program Files (x86)"}

        ' Each call returns the full path of the first listed executable found, or Nothing. The
        ' security search starts only after the defrag search has finished, so on large program
        ' folders the window stays blocked for both scans.
        Dim defaultDefragPath As String = FindExecutable(diskUtilityProgram, searchDirs)
        Dim defaultSecurityPath As String = FindExecutable(antivirusPrograms, searchDirs)

        ' With two arguments, If() returns the first value unless it is Nothing, so a failed
        ' search falls back to the built-in defragmenter or the Windows Security URI.
        TextBox34.Text = If(defaultDefragPath, "dfrgui.exe")
        TextBox35.Text = If(defaultSecurityPath, "windowsdefender:")
        TextBox33.Enabled = True
        TextBox34.Enabled = True
        TextBox35.Enabled = True
        Button65.Enabled = True
        Button66.Enabled = True
        Button12.Enabled = True
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Searches each existing root's immediate subfolders in turn, enumerating every .exe below
    ''' each one and returning the first whose file name is in exeNames. EnumerateFiles is lazy, so
    ''' the walk stops at the first match instead of listing everything. Matching is by file name
    ''' only, so which copy is returned depends on folder order. Missing roots are skipped, and
    ''' Nothing is returned when no name matches.
    ''' </summary>
    Private Function FindExecutable(exeNames As HashSet(Of String), searchDirs As String()) As String
        For Each searchDir In searchDirs
            If System.IO.Directory.Exists(searchDir) Then
                Try
                    Dim directories As String() = System.IO.Directory.GetDirectories(searchDir)
                    For Each subDir In directories
                        ' The Try wraps each subfolder so that an error stops only that subfolder.
                        ' EnumerateFiles with AllDirectories throws at the first unreadable folder
                        ' beneath it, so the rest of that subfolder is not searched and the loop
                        ' moves to the next sibling.
                        Try
                            For Each exePath In System.IO.Directory.EnumerateFiles(subDir, "*.exe", System.IO.SearchOption.AllDirectories)
                                If exeNames.Contains(System.IO.Path.GetFileName(exePath)) Then
                                    Return exePath
                                End If
                            Next
                        Catch ex As UnauthorizedAccessException
                            Debug.WriteLine($"Access denied to subfolder: {subDir}")
                        Catch ex As Exception
                            Debug.WriteLine($"Error in subfolder {subDir}: {ex.Message}")
                        End Try
                    Next
                Catch ex As Exception
                    Debug.WriteLine($"Error accessing {searchDir}: {ex.Message}")
                End Try
            Else
                Debug.WriteLine($"Directory not found: {searchDir}")
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Every change to the first entry, whether typed, browsed, cleared or set by code, is written
    ''' to the INI at once under DUL2; typing writes once per keystroke.
    ''' </summary>
    Private Sub TextBox33_TextChanged(sender As Object, e As EventArgs) Handles TextBox33.TextChanged
        WritePrivateProfileString("MAIN", "DUL2", TextBox33.Text, TextBox2.Text)
    End Sub

    ''' <summary>
    ''' Same for the second entry under DSL2.
    ''' </summary>
    Private Sub TextBox34_TextChanged(sender As Object, e As EventArgs) Handles TextBox34.TextChanged
        WritePrivateProfileString("MAIN", "DSL2", TextBox34.Text, TextBox2.Text)
    End Sub

    Private Sub TextBox35_TextChanged(sender As Object, e As EventArgs) Handles TextBox35.TextChanged
        WritePrivateProfileString("MAIN", "AVL2", TextBox35.Text, TextBox2.Text)
        WritePrivateProfileString("MAIN", "DSL2", TextBox34.Text, TextBox2.Text)
    End Sub

    ''' <summary>
    ''' Double-clicking a panel background is a shortcut between steps that bypasses the Next
    ''' handler's checks. From Panel7 it goes to Panel6, where the entries can be edited.
    ''' </summary>
    Private Sub Panel7_DoubleClick(sender As Object, e As EventArgs) Handles Panel7.DoubleClick

        Panel6.Visible = True
        Panel7.Visible = False
        Panel6.Location = New System.Drawing.Point(12, 12)
        Panel6.Size = New System.Drawing.Size(609, 380)

    End Sub

    ''' <summary>
    ''' From Panel8 back to the choice step, with focus on the first option and Next disabled until
    ''' the checkbox handlers see a choice.
    ''' </summary>
    Private Sub Panel8_DoubleClick(sender As Object, e As EventArgs) Handles Panel8.DoubleClick

        Panel2.Visible = True
        Panel8.Visible = False
        CheckBox1.Select()
        Button12.Enabled = False
        Panel2.Location = New System.Drawing.Point(12, 12)
        Panel2.Size = New System.Drawing.Size(609, 380)

    End Sub

    ''' <summary>
    ''' From the online step to the offline one. Timer5 is stopped first; otherwise its next tick
    ''' would move Panel4 straight back to Panel9 while TextBox1 reads "online".
    ''' </summary>
    Private Sub Panel9_DoubleClick(sender As Object, e As EventArgs) Handles Panel9.DoubleClick

        Timer5.Enabled = False

        Panel4.Visible = True
        Panel9.Visible = False
        Panel4.Location = New System.Drawing.Point(12, 12)
        Panel4.Size = New System.Drawing.Size(609, 380)

    End Sub

    ''' <summary>
    ''' Any interaction with the date picker enables Next so the shown date can be accepted.
    ''' </summary>
    Private Sub DateTimePicker1_Click(sender As Object, e As EventArgs) Handles DateTimePicker1.Click

        Button12.Enabled = True

    End Sub

    ''' <summary>
    ''' ValueChanged fires for assignments from code too, including those in the preset checkboxes.
    ''' A preset that disables Next and then changes the picker value therefore ends with Next
    ''' enabled whenever the value actually changed.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged

        Button12.Enabled = True

    End Sub

    ''' <summary>
    ''' Manual connectivity check with the same rules as Timer3: True sets "online", an exception
    ''' sets "offonline", and False leaves the flag as it was.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        Try
            If My.Computer.Network.Ping("www.brasavio.com") Then TextBox1.Text = "online"
        Catch ex As Exception
            TextBox1.Text = "offonline"
        End Try

    End Sub

    ''' <summary>
    ''' Closes the wizard when a process named SetupIXRORIO is running. Label39 is set to "1" first,
    ''' so the Closing handler knows to skip its prompt.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick

        Dim p() As Process
        p = Process.GetProcessesByName("SetupIXRORIO")
        If p.Count > 0 Then
            Label39.Text = "1"
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' While the offline step is shown and the ping handlers report "online", moves on to the
    ''' online step and enables Next. Button52 turns this timer on, and double-clicking Panel9 turns
    ''' it off.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick

        If Panel4.Visible = True Then
            If TextBox1.Text = "online" Then
                Button12.Enabled = True
                Panel4.Visible = False
                Panel9.Visible = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Toggles between the dark and the light theme by Button3's caption ("Enable" means light is
    ''' active now), saves the new state as DARKMODE and flips the caption. Load calls it to restore
    ''' a saved dark theme, and the Next handler on the final step reads the caption to store
    ''' DARKMODE.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If Button3.Text = "Enable" Then
            WritePrivateProfileString("MAIN", "DARKMODE", "ON", TextBox2.Text)
            ' The dark theme uses RGB 32,32,32 for the form, panels, labels and checkboxes, and
            ' 43,43,43 for buttons switched to Flat style with black borders. Buttons in System
            ' style are drawn by the operating system and ignore these colours.
            Me.BackColor = Color.FromArgb(32, 32, 32)
            Button3.Text = "Disable"

            Label27.BackColor = Color.FromArgb(32, 32, 32)

            Panel1.BackColor = Color.FromArgb(32, 32, 32)

            Label1.BackColor = Color.FromArgb(32, 32, 32)
            Label1.ForeColor = Color.White

            Label2.BackColor = Color.FromArgb(32, 32, 32)
            Label2.ForeColor = Color.White

            Label3.BackColor = Color.FromArgb(32, 32, 32)
            Label3.ForeColor = Color.White

            Panel6.BackColor = Color.FromArgb(32, 32, 32)

            Label11.BackColor = Color.FromArgb(32, 32, 32)
            Label11.ForeColor = Color.White

            Label226.BackColor = Color.FromArgb(32, 32, 32)
            Label226.ForeColor = Color.White

            Label204.BackColor = Color.FromArgb(32, 32, 32)
            Label204.ForeColor = Color.White

            Label224.BackColor = Color.FromArgb(32, 32, 32)
            Label224.ForeColor = Color.White

            Label225.BackColor = Color.FromArgb(32, 32, 32)
            Label225.ForeColor = Color.White

            ' In dark mode the three entry boxes keep black text on a light system colour so that
            ' paths stay readable.
            TextBox33.BackColor = SystemColors.GradientActiveCaption
            TextBox33.ForeColor = Color.Black
            TextBox34.BackColor = SystemColors.GradientActiveCaption
            TextBox34.ForeColor = Color.Black
            TextBox35.BackColor = SystemColors.GradientActiveCaption
            TextBox35.ForeColor = Color.Black

            Button67.FlatStyle = FlatStyle.Flat
            Button67.BackColor = Color.FromArgb(43, 43, 43)
            Button67.ForeColor = Color.White
            Button67.FlatAppearance.BorderColor = Color.Black
            Button70.FlatStyle = FlatStyle.Flat
            Button70.BackColor = Color.FromArgb(43, 43, 43)
            Button70.ForeColor = Color.White
            Button70.FlatAppearance.BorderColor = Color.Black
            Button68.FlatStyle = FlatStyle.Flat
            Button68.BackColor = Color.FromArgb(43, 43, 43)
            Button68.ForeColor = Color.White
            Button68.FlatAppearance.BorderColor = Color.Black
            Button71.FlatStyle = FlatStyle.Flat
            Button71.BackColor = Color.FromArgb(43, 43, 43)
            Button71.ForeColor = Color.White
            Button71.FlatAppearance.BorderColor = Color.Black
            Button69.FlatStyle = FlatStyle.Flat
            Button69.BackColor = Color.FromArgb(43, 43, 43)
            Button69.ForeColor = Color.White
            Button69.FlatAppearance.BorderColor = Color.Black
            Button73.FlatStyle = FlatStyle.Flat
            Button73.BackColor = Color.FromArgb(43, 43, 43)
            Button73.ForeColor = Color.White
            Button73.FlatAppearance.BorderColor = Color.Black
            Button65.FlatStyle = FlatStyle.Flat
            Button65.BackColor = Color.FromArgb(43, 43, 43)
            Button65.ForeColor = Color.White
            Button65.FlatAppearance.BorderColor = Color.Black
            Button66.FlatStyle = FlatStyle.Flat
            Button66.BackColor = Color.FromArgb(43, 43, 43)
            Button66.ForeColor = Color.White
            Button66.FlatAppearance.BorderColor = Color.Black

            Panel7.BackColor = Color.FromArgb(32, 32, 32)

            Label18.BackColor = Color.FromArgb(32, 32, 32)
            Label18.ForeColor = Color.White

            Label17.BackColor = Color.FromArgb(32, 32, 32)
            Label17.ForeColor = Color.White

            Label12.BackColor = Color.FromArgb(32, 32, 32)
            Label12.ForeColor = Color.White

            Panel2.BackColor = Color.FromArgb(32, 32, 32)

            Label5.BackColor = Color.FromArgb(32, 32, 32)
            Label5.ForeColor = Color.White

            Label6.BackColor = Color.FromArgb(32, 32, 32)
            Label6.ForeColor = Color.White

            CheckBox1.BackColor = Color.FromArgb(32, 32, 32)
            CheckBox1.ForeColor = Color.White

            CheckBox2.BackColor = Color.FromArgb(32, 32, 32)
            CheckBox2.ForeColor = Color.White

            Panel8.BackColor = Color.FromArgb(32, 32, 32)

            Label16.BackColor = Color.FromArgb(32, 32, 32)
            Label16.ForeColor = Color.White

            Label14.BackColor = Color.FromArgb(32, 32, 32)
            Label14.ForeColor = Color.White

            Label13.BackColor = Color.FromArgb(32, 32, 32)
            Label13.ForeColor = Color.White

            Panel3.BackColor = Color.FromArgb(32, 32, 32)

            Label4.BackColor = Color.FromArgb(32, 32, 32)
            Label4.ForeColor = Color.White

            Label48.BackColor = Color.FromArgb(32, 32, 32)
            Label48.ForeColor = Color.White

            CheckBox4.BackColor = Color.FromArgb(32, 32, 32)
            CheckBox4.ForeColor = Color.White

            CheckBox6.BackColor = Color.FromArgb(32, 32, 32)
            CheckBox6.ForeColor = Color.White

            CheckBox5.BackColor = Color.FromArgb(32, 32, 32)
            CheckBox5.ForeColor = Color.White

            CheckBox3.BackColor = Color.FromArgb(32, 32, 32)
            CheckBox3.ForeColor = Color.White

            Panel9.BackColor = Color.FromArgb(32, 32, 32)

            Label21.BackColor = Color.FromArgb(32, 32, 32)
            Label21.ForeColor = Color.White

            Label20.BackColor = Color.FromArgb(32, 32, 32)
            Label20.ForeColor = Color.White

            Label19.BackColor = Color.FromArgb(32, 32, 32)
            Label19.ForeColor = Color.White

            Panel4.BackColor = Color.FromArgb(32, 32, 32)

            Label8.BackColor = Color.FromArgb(32, 32, 32)
            Label8.ForeColor = Color.White

            Label196.BackColor = Color.FromArgb(32, 32, 32)
            Label196.ForeColor = Color.White

            Label191.BackColor = Color.FromArgb(32, 32, 32)
            Label191.ForeColor = Color.White

            Label197.BackColor = Color.FromArgb(32, 32, 32)
            Label197.ForeColor = Color.White

            Label200.BackColor = Color.FromArgb(32, 32, 32)
            Label200.ForeColor = Color.White

            Label201.BackColor = Color.FromArgb(32, 32, 32)
            Label201.ForeColor = Color.White

            Label202.BackColor = Color.FromArgb(32, 32, 32)
            Label202.ForeColor = Color.White

            Label203.BackColor = Color.FromArgb(32, 32, 32)
            Label203.ForeColor = Color.White

            Button52.FlatStyle = FlatStyle.Flat
            Button52.BackColor = Color.FromArgb(43, 43, 43)
            Button52.ForeColor = Color.White
            Button52.FlatAppearance.BorderColor = Color.Black

            Panel5.BackColor = Color.FromArgb(32, 32, 32)

            Label15.BackColor = Color.FromArgb(32, 32, 32)
            Label15.ForeColor = Color.White

            Label7.BackColor = Color.FromArgb(32, 32, 32)
            Label7.ForeColor = Color.White

            Button58.FlatStyle = FlatStyle.Flat
            Button58.BackColor = Color.FromArgb(43, 43, 43)
            Button58.ForeColor = Color.White
            Button58.FlatAppearance.BorderColor = Color.Black
            Button57.FlatStyle = FlatStyle.Flat
            Button57.BackColor = Color.FromArgb(43, 43, 43)
            Button57.ForeColor = Color.White
            Button57.FlatAppearance.BorderColor = Color.Black
            Button56.FlatStyle = FlatStyle.Flat
            Button56.BackColor = Color.FromArgb(43, 43, 43)
            Button56.ForeColor = Color.White
            Button56.FlatAppearance.BorderColor = Color.Black
            Button55.FlatStyle = FlatStyle.Flat
            Button55.BackColor = Color.FromArgb(43, 43, 43)
            Button55.ForeColor = Color.White
            Button55.FlatAppearance.BorderColor = Color.Black
            Button54.FlatStyle = FlatStyle.Flat
            Button54.BackColor = Color.FromArgb(43, 43, 43)
            Button54.ForeColor = Color.White
            Button54.FlatAppearance.BorderColor = Color.Black
            Button53.FlatStyle = FlatStyle.Flat
            Button53.BackColor = Color.FromArgb(43, 43, 43)
            Button53.ForeColor = Color.White
            Button53.FlatAppearance.BorderColor = Color.Black

            Panel10.BackColor = Color.FromArgb(32, 32, 32)

            Label36.BackColor = Color.FromArgb(32, 32, 32)
            Label36.ForeColor = Color.White

            Label35.BackColor = Color.FromArgb(32, 32, 32)
            Label35.ForeColor = Color.White

            Label34.BackColor = Color.FromArgb(32, 32, 32)
            Label34.ForeColor = Color.White

            Button3.FlatStyle = FlatStyle.Flat
            Button3.BackColor = Color.FromArgb(43, 43, 43)
            Button3.ForeColor = Color.White
            Button3.FlatAppearance.BorderColor = Color.Black

            Label28.BackColor = Color.FromArgb(32, 32, 32)
            Label28.ForeColor = Color.White

            Button1.FlatStyle = FlatStyle.Flat
            Button1.BackColor = Color.FromArgb(43, 43, 43)
            Button1.ForeColor = Color.White
            Button1.FlatAppearance.BorderColor = Color.Black

            Button12.FlatStyle = FlatStyle.Flat
            Button12.BackColor = Color.FromArgb(43, 43, 43)
            Button12.ForeColor = Color.White
            Button12.FlatAppearance.BorderColor = Color.Black

        Else
            ' Restores the light look: white panels, labels and buttons with black text, buttons
            ' back to System style, and the form and Label28 back to the system control colour.
            ' Flat border colours set in dark mode stay unused while the buttons are in System
            ' style.
            WritePrivateProfileString("MAIN", "DARKMODE", "OFF", TextBox2.Text)
            Me.BackColor = SystemColors.Control
            Button3.Text = "Enable"

            Label27.BackColor = Color.White

            Panel1.BackColor = Color.White

            Label1.BackColor = Color.White
            Label1.ForeColor = Color.Black

            Label2.BackColor = Color.White
            Label2.ForeColor = Color.Black

            Label3.BackColor = Color.White
            Label3.ForeColor = Color.Black

            Panel6.BackColor = Color.White

            Label11.BackColor = Color.White
            Label11.ForeColor = Color.Black

            Label226.BackColor = Color.White
            Label226.ForeColor = Color.Black

            Label204.BackColor = Color.White
            Label204.ForeColor = Color.Black

            Label224.BackColor = Color.White
            Label224.ForeColor = Color.Black

            Label225.BackColor = Color.White
            Label225.ForeColor = Color.Black

            TextBox33.BackColor = Color.White
            TextBox33.ForeColor = Color.Black
            TextBox34.BackColor = Color.White
            TextBox34.ForeColor = Color.Black
            TextBox35.BackColor = Color.White
            TextBox35.ForeColor = Color.Black

            Button67.FlatStyle = FlatStyle.System
            Button67.BackColor = Color.White
            Button67.ForeColor = Color.Black
            Button70.FlatStyle = FlatStyle.System
            Button70.BackColor = Color.White
            Button70.ForeColor = Color.Black
            Button68.FlatStyle = FlatStyle.System
            Button68.BackColor = Color.White
            Button68.ForeColor = Color.Black
            Button71.FlatStyle = FlatStyle.System
            Button71.BackColor = Color.White
            Button71.ForeColor = Color.Black
            Button69.FlatStyle = FlatStyle.System
            Button69.BackColor = Color.White
            Button69.ForeColor = Color.Black
            Button73.FlatStyle = FlatStyle.System
            Button73.BackColor = Color.White
            Button73.ForeColor = Color.Black
            Button65.FlatStyle = FlatStyle.System
            Button65.BackColor = Color.White
            Button65.ForeColor = Color.Black
            Button66.FlatStyle = FlatStyle.System
            Button66.BackColor = Color.White
            Button66.ForeColor = Color.Black

            Panel7.BackColor = Color.White

            Label18.BackColor = Color.White
            Label18.ForeColor = Color.Black

            Label17.BackColor = Color.White
            Label17.ForeColor = Color.Black

            Label12.BackColor = Color.White
            Label12.ForeColor = Color.Black

            Panel2.BackColor = Color.White

            Label5.BackColor = Color.White
            Label5.ForeColor = Color.Black

            Label6.BackColor = Color.White
            Label6.ForeColor = Color.Black

            CheckBox1.BackColor = Color.White
            CheckBox1.ForeColor = Color.Black

            CheckBox2.BackColor = Color.White
            CheckBox2.ForeColor = Color.Black

            Panel8.BackColor = Color.White

            Label16.BackColor = Color.White
            Label16.ForeColor = Color.Black

            Label14.BackColor = Color.White
            Label14.ForeColor = Color.Black

            Label13.BackColor = Color.White
            Label13.ForeColor = Color.Black

            Panel3.BackColor = Color.White

            Label4.BackColor = Color.White
            Label4.ForeColor = Color.Black

            Label48.BackColor = Color.White
            Label48.ForeColor = Color.Black

            CheckBox4.BackColor = Color.White
            CheckBox4.ForeColor = Color.Black

            CheckBox6.BackColor = Color.White
            CheckBox6.ForeColor = Color.Black

            CheckBox5.BackColor = Color.White
            CheckBox5.ForeColor = Color.Black

            CheckBox3.BackColor = Color.White
            CheckBox3.ForeColor = Color.Black

            Panel9.BackColor = Color.White

            Label21.BackColor = Color.White
            Label21.ForeColor = Color.Black

            Label20.BackColor = Color.White
            Label20.ForeColor = Color.Black

            Label19.BackColor = Color.White
            Label19.ForeColor = Color.Black

            Panel4.BackColor = Color.White

            Label8.BackColor = Color.White
            Label8.ForeColor = Color.Black

            Label196.BackColor = Color.White
            Label196.ForeColor = Color.Black

            Label191.BackColor = Color.White
            Label191.ForeColor = Color.Black

            Label197.BackColor = Color.White
            Label197.ForeColor = Color.Black

            Label200.BackColor = Color.White
            Label200.ForeColor = Color.Black

            Label201.BackColor = Color.White
            Label201.ForeColor = Color.Black

            Label202.BackColor = Color.White
            Label202.ForeColor = Color.Black

            Label203.BackColor = Color.White
            Label203.ForeColor = Color.Black

            Button52.FlatStyle = FlatStyle.System
            Button52.BackColor = Color.White
            Button52.ForeColor = Color.Black

            Panel5.BackColor = Color.White

            Label15.BackColor = Color.White
            Label15.ForeColor = Color.Black

            Label7.BackColor = Color.White
            Label7.ForeColor = Color.Black

            Button58.FlatStyle = FlatStyle.System
            Button58.BackColor = Color.White
            Button58.ForeColor = Color.Black
            Button57.FlatStyle = FlatStyle.System
            Button57.BackColor = Color.White
            Button57.ForeColor = Color.Black
            Button56.FlatStyle = FlatStyle.System
            Button56.BackColor = Color.White
            Button56.ForeColor = Color.Black
            Button55.FlatStyle = FlatStyle.System
            Button55.BackColor = Color.White
            Button55.ForeColor = Color.Black
            Button54.FlatStyle = FlatStyle.System
            Button54.BackColor = Color.White
            Button54.ForeColor = Color.Black
            Button53.FlatStyle = FlatStyle.System
            Button53.BackColor = Color.White
            Button53.ForeColor = Color.Black

            Panel10.BackColor = Color.White

            Label36.BackColor = Color.White
            Label36.ForeColor = Color.Black

            Label35.BackColor = Color.White
            Label35.ForeColor = Color.Black

            Label34.BackColor = Color.White
            Label34.ForeColor = Color.Black

            Button3.FlatStyle = FlatStyle.System
            Button3.BackColor = Color.White
            Button3.ForeColor = Color.Black

            Label28.BackColor = SystemColors.Control
            Label28.ForeColor = Color.Black

            Button1.FlatStyle = FlatStyle.System
            Button1.BackColor = Color.White
            Button1.ForeColor = Color.Black

            Button12.FlatStyle = FlatStyle.System
            Button12.BackColor = Color.White
            Button12.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' When the window is closed before finishing, offers to skip the rest of the wizard and start
    ''' the companion programs. The close itself is never cancelled.
    ''' </summary>
    Private Sub Form1_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        On Error Resume Next

        ' No prompt when closing from the final step, which the Finish path does itself, or after
        ' Timer4 has set Label39 to "1" because the setup process appeared.
        If Panel10.Visible = True Then

        ElseIf Label39.Text = "1" Then

        Else
            ' Yes starts the same programs as Finish, chosen by the same Run value in the native
            ' or 32-bit registry view; No closes without starting anything. Unlike Finish,
            ' DARKMODE is not written on this path.
            Select Case MsgBox("Would you like to skip to the end and turn off Brightline Helpdesk Autorun?", MsgBoxStyle.YesNo, "Brightline Helpdesk")

                Case vbYes

                    TextBox7.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run\", "Parks Computers Support", Nothing)
                    TextBox8.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\Microsoft\Windows\CurrentVersion\Run\", "Parks Computers Support", Nothing)

                    If TextBox7.Text > "" Then
                        Process.Start(Application.StartupPath & "\IXRORIO_RAA_1.exe")
                        Process.Start(Application.StartupPath & "\Parks Computers Support.exe")
                    Else
                        If TextBox8.Text > "" Then
                            Process.Start(Application.StartupPath & "\IXRORIO_RAA_1.exe")
                            Process.Start(Application.StartupPath & "\Parks Computers Support.exe")
                        Else
                            Process.Start(Application.StartupPath & "\Parks Computers Support.exe")
                        End If
                    End If

                Case vbNo

            End Select

        End If

    End Sub

End Class
