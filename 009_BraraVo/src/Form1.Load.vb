' Handles the main window's Load event. It fixes the window's size and position and builds the
' path of a shared INI file under the machine-wide application-data folder. It then reads settings
' from that file that decide which startup timer runs and whether Button37 appears. It reads the
' Windows installation type to decide whether Button59 stays enabled. It paints a long list of
' controls on this form, and on the Form2 default instance, in a dark or a light palette chosen by
' the DARKMODE key. After theming it runs the Button33 click handler. It then checks a one-shot
' admin flag in the same INI file, opening the admin view and writing the flag back to "0" when it
' is set. TextBox2 holds the INI path, and every read and write below shares it, so it has to be
' filled before the first ReadINI call.
Option Explicit On
Imports System.Resources

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form first loads, before it is displayed. Several steps depend on order.
    ''' TextBox2 must hold the INI path before any ReadINI call. The theme has to be applied before
    ''' Button33_Click and the admin block, so that colours those later steps set (such as the
    ''' Silver highlight on Label3) are not overwritten by the theme blocks. The admin flag is
    ''' written back to "0" only after the admin view has been opened.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The size is set before CenterToScreen because centring uses the current size. Reversing
        ' the two would centre a window of the designer size and then grow it from its top-left
        ' corner, leaving it off-centre.
        Me.Size = New System.Drawing.Size(779, 587)
        Me.CenterToScreen()

        ' Registry.GetValue returns the supplied default, Nothing here, when the named value is
        ' absent, and also returns Nothing when the key itself does not exist. The variable is
        ' typed Object, the return type of GetValue.
        Dim pcsdatapath = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders\", "Common AppData", Nothing)
        ' The & operator treats Nothing as an empty string. If the registry value is missing, the
        ' path becomes only the fixed relative part starting with a backslash, which Windows
        ' resolves against the root of the current drive. For example, a value of C:\ProgramData
        ' gives C:\ProgramData followed by the fixed folder and file name. Every later read and
        ' write in this handler passes TextBox2.Text, so this box is the one place the INI
        ' location is held.
        TextBox2.Text = pcsdatapath & "\Northwind Tech\IXRORIO\IXRORIOConfig.ini"

        ' The key's text is stored in TextBox1, and the branches below are chosen by exact string
        ' comparison against it, so surrounding spaces or other spellings count as an ordinary
        ' value.
        TextBox1.Text = ReadINI("MAIN", "CONTROLPANELMAILDETECT", TextBox2.Text)
        ' An empty value and the literal "None" take the same path and only start Timer14. Any
        ' other text, for example "X", leaves Timer14 as it was and reveals Button37 instead. This
        ' handler only ever sets Button37.Visible to True, so whether it is hidden otherwise
        ' depends on how it starts out.
        If TextBox1.Text = "" Then
            Timer14.Enabled = True
        ElseIf TextBox1.Text = "None" Then
            Timer14.Enabled = True
        Else
            Button37.Visible = True
        End If

        ' Panels 3 to 7 all get the same rectangle, so they sit exactly on top of one another, and
        ' whichever is visible and in front is what the user sees. The left edge at 181 plus the
        ' width of 550 ends at x = 731, which is less than the 779-pixel outer width set above.
        ' Changing one panel's location or size without the others would break this stacking.
        Panel3.Location = New Point(181, 3)
        Panel3.Size = New Size(550, 566)
        Panel4.Location = New Point(181, 3)
        Panel4.Size = New Size(550, 566)
        Panel5.Location = New Point(181, 3)
        Panel5.Size = New Size(550, 566)
        Panel6.Location = New Point(181, 3)
        Panel6.Size = New Size(550, 566)
        Panel7.Location = New Point(181, 3)
        Panel7.Size = New Size(550, 566)

        ' Select makes Button26 the active control, so keyboard input starts on it rather than on
        ' the first control in tab order.
        Button26.Select()

        ' InstallationType is read straight from HKLM. As with the path above, a missing value
        ' comes back as Nothing, so the Server Core comparison below does not match and Button59
        ' stays enabled.
        Dim oValue = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\", "InstallationType", Nothing)
        TextBox4.Text = oValue 'client, server or core
        ' This comparison is exact and case-sensitive. Button59 is disabled only when the text is
        ' exactly "Server Core"; every other value leaves it enabled. In dark mode Button59 is still
        ' restyled further down whether it is enabled or not.
        If TextBox4.Text = "Server Core" Then Button59.Enabled = False

        ' DARKMODE is read into Label79, and only the exact text "ON" selects the dark palette.
        ' Values such as "on", "On", an empty value or a missing key all fall through to the light
        ' palette in the Else branch. The admin block below reads the key again into Label79, so
        ' it sees the same value unless the file changed between the two reads.
        Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
        If Label79.Text = "ON" Then
            ' The dark palette is layered. The window uses RGB 32,32,32, most buttons, panels and
            ' labels use a slightly lighter 43,43,43, and Form2's buttons use 50,50,50, so each
            ' surface is a step brighter than the one it sits on.
            Me.BackColor = Color.FromArgb(32, 32, 32)
            ' Each button is switched to FlatStyle.Flat because WinForms applies
            ' FlatAppearance.BorderColor only to flat buttons, and a flat button draws its whole
            ' face in BackColor. The same four-line block repeats for every button listed. A
            ' button added to the form needs its own block here and a matching one in the Else
            ' branch if it is to follow the theme.
            Button29.FlatStyle = FlatStyle.Flat
            Button29.BackColor = Color.FromArgb(43, 43, 43)
            Button29.ForeColor = Color.White
            Button29.FlatAppearance.BorderColor = Color.Black
            Button27.FlatStyle = FlatStyle.Flat
            Button27.BackColor = Color.FromArgb(43, 43, 43)
            Button27.ForeColor = Color.White
            Button27.FlatAppearance.BorderColor = Color.Black
            Button28.FlatStyle = FlatStyle.Flat
            Button28.BackColor = Color.FromArgb(43, 43, 43)
            Button28.ForeColor = Color.White
            Button28.FlatAppearance.BorderColor = Color.Black
            Button10.FlatStyle = FlatStyle.Flat
            Button10.BackColor = Color.FromArgb(43, 43, 43)
            Button10.ForeColor = Color.White
            Button10.FlatAppearance.BorderColor = Color.Black
            Button16.FlatStyle = FlatStyle.Flat
            Button16.BackColor = Color.FromArgb(43, 43, 43)
            Button16.ForeColor = Color.White
            Button16.FlatAppearance.BorderColor = Color.Black
            Button17.FlatStyle = FlatStyle.Flat
            Button17.BackColor = Color.FromArgb(43, 43, 43)
            Button17.ForeColor = Color.White
            Button17.FlatAppearance.BorderColor = Color.Black
            Button7.FlatStyle = FlatStyle.Flat
            Button7.BackColor = Color.FromArgb(43, 43, 43)
            Button7.ForeColor = Color.White
            Button7.FlatAppearance.BorderColor = Color.Black
            Button14.FlatStyle = FlatStyle.Flat
            Button14.BackColor = Color.FromArgb(43, 43, 43)
            Button14.ForeColor = Color.White
            Button14.FlatAppearance.BorderColor = Color.Black
            Button8.FlatStyle = FlatStyle.Flat
            Button8.BackColor = Color.FromArgb(43, 43, 43)
            Button8.ForeColor = Color.White
            Button8.FlatAppearance.BorderColor = Color.Black
            Button19.FlatStyle = FlatStyle.Flat
            Button19.BackColor = Color.FromArgb(43, 43, 43)
            Button19.ForeColor = Color.White
            Button19.FlatAppearance.BorderColor = Color.Black

            Button57.FlatStyle = FlatStyle.Flat
            Button57.BackColor = Color.FromArgb(43, 43, 43)
            Button57.ForeColor = Color.White
            Button57.FlatAppearance.BorderColor = Color.Black
            Button58.FlatStyle = FlatStyle.Flat
            Button58.BackColor = Color.FromArgb(43, 43, 43)
            Button58.ForeColor = Color.White
            Button58.FlatAppearance.BorderColor = Color.Black
            Button59.FlatStyle = FlatStyle.Flat
            Button59.BackColor = Color.FromArgb(43, 43, 43)
            Button59.ForeColor = Color.White
            Button59.FlatAppearance.BorderColor = Color.Black

            Button64.FlatStyle = FlatStyle.Flat
            Button64.BackColor = Color.FromArgb(43, 43, 43)
            Button64.ForeColor = Color.White
            Button64.FlatAppearance.BorderColor = Color.Black
            Button65.FlatStyle = FlatStyle.Flat
            Button65.BackColor = Color.FromArgb(43, 43, 43)
            Button65.ForeColor = Color.White
            Button65.FlatAppearance.BorderColor = Color.Black

            Button15.FlatStyle = FlatStyle.Flat
            Button15.BackColor = Color.FromArgb(43, 43, 43)
            Button15.ForeColor = Color.White
            Button15.FlatAppearance.BorderColor = Color.Black
            Button41.FlatStyle = FlatStyle.Flat
            Button41.BackColor = Color.FromArgb(43, 43, 43)
            Button41.ForeColor = Color.White
            Button41.FlatAppearance.BorderColor = Color.Black

            Button52.FlatStyle = FlatStyle.Flat
            Button52.BackColor = Color.FromArgb(43, 43, 43)
            Button52.ForeColor = Color.White
            Button52.FlatAppearance.BorderColor = Color.Black
            Button53.FlatStyle = FlatStyle.Flat
            Button53.BackColor = Color.FromArgb(43, 43, 43)
            Button53.ForeColor = Color.White
            Button53.FlatAppearance.BorderColor = Color.Black
            Button61.FlatStyle = FlatStyle.Flat
            Button61.BackColor = Color.FromArgb(43, 43, 43)
            Button61.ForeColor = Color.White
            Button61.FlatAppearance.BorderColor = Color.Black
            Button62.FlatStyle = FlatStyle.Flat
            Button62.BackColor = Color.FromArgb(43, 43, 43)
            Button62.ForeColor = Color.White
            Button62.FlatAppearance.BorderColor = Color.Black
            Button63.FlatStyle = FlatStyle.Flat
            Button63.BackColor = Color.FromArgb(43, 43, 43)
            Button63.ForeColor = Color.White
            Button63.FlatAppearance.BorderColor = Color.Black
            Button54.FlatStyle = FlatStyle.Flat
            Button54.BackColor = Color.FromArgb(43, 43, 43)
            Button54.ForeColor = Color.White
            Button54.FlatAppearance.BorderColor = Color.Black
            Button44.FlatStyle = FlatStyle.Flat
            Button44.BackColor = Color.FromArgb(43, 43, 43)
            Button44.ForeColor = Color.White
            Button44.FlatAppearance.BorderColor = Color.Black
            Button22.FlatStyle = FlatStyle.Flat
            Button22.BackColor = Color.FromArgb(43, 43, 43)
            Button22.ForeColor = Color.White
            Button22.FlatAppearance.BorderColor = Color.Black
            Button23.FlatStyle = FlatStyle.Flat
            Button23.BackColor = Color.FromArgb(43, 43, 43)
            Button23.ForeColor = Color.White
            Button23.FlatAppearance.BorderColor = Color.Black
            Button20.FlatStyle = FlatStyle.Flat
            Button20.BackColor = Color.FromArgb(43, 43, 43)
            Button20.ForeColor = Color.White
            Button20.FlatAppearance.BorderColor = Color.Black
            Button11.FlatStyle = FlatStyle.Flat
            Button11.BackColor = Color.FromArgb(43, 43, 43)
            Button11.ForeColor = Color.White
            Button11.FlatAppearance.BorderColor = Color.Black
            Button21.FlatStyle = FlatStyle.Flat
            Button21.BackColor = Color.FromArgb(43, 43, 43)
            Button21.ForeColor = Color.White
            Button21.FlatAppearance.BorderColor = Color.Black
            Button12.FlatStyle = FlatStyle.Flat
            Button12.BackColor = Color.FromArgb(43, 43, 43)
            Button12.ForeColor = Color.White
            Button12.FlatAppearance.BorderColor = Color.Black
            Button9.FlatStyle = FlatStyle.Flat
            Button9.BackColor = Color.FromArgb(43, 43, 43)
            Button9.ForeColor = Color.White
            Button9.FlatAppearance.BorderColor = Color.Black
            Button38.FlatStyle = FlatStyle.Flat
            Button38.BackColor = Color.FromArgb(43, 43, 43)
            Button38.ForeColor = Color.White
            Button38.FlatAppearance.BorderColor = Color.Black
            Button39.FlatStyle = FlatStyle.Flat
            Button39.BackColor = Color.FromArgb(43, 43, 43)
            Button39.ForeColor = Color.White
            Button39.FlatAppearance.BorderColor = Color.Black
            Button40.FlatStyle = FlatStyle.Flat
            Button40.BackColor = Color.FromArgb(43, 43, 43)
            Button40.ForeColor = Color.White
            Button40.FlatAppearance.BorderColor = Color.Black

            Button42.FlatStyle = FlatStyle.Flat
            Button42.BackColor = Color.FromArgb(43, 43, 43)
            Button42.ForeColor = Color.White
            Button42.FlatAppearance.BorderColor = Color.Black
            Button43.FlatStyle = FlatStyle.Flat
            Button43.BackColor = Color.FromArgb(43, 43, 43)
            Button43.ForeColor = Color.White
            Button43.FlatAppearance.BorderColor = Color.Black

            Button45.FlatStyle = FlatStyle.Flat
            Button45.BackColor = Color.FromArgb(43, 43, 43)
            Button45.ForeColor = Color.White
            Button45.FlatAppearance.BorderColor = Color.Black
            Button46.FlatStyle = FlatStyle.Flat
            Button46.BackColor = Color.FromArgb(43, 43, 43)
            Button46.ForeColor = Color.White
            Button46.FlatAppearance.BorderColor = Color.Black
            Button48.FlatStyle = FlatStyle.Flat
            Button48.BackColor = Color.FromArgb(43, 43, 43)
            Button48.ForeColor = Color.White
            Button48.FlatAppearance.BorderColor = Color.Black
            Button47.FlatStyle = FlatStyle.Flat
            Button47.BackColor = Color.FromArgb(43, 43, 43)
            Button47.ForeColor = Color.White
            Button47.FlatAppearance.BorderColor = Color.Black

            ' Button37 gets dark styling here whichever branch of the mail-detect check ran above,
            ' so its colours match the theme whether or not it was made visible.
            Button37.FlatStyle = FlatStyle.Flat
            Button37.BackColor = Color.FromArgb(43, 43, 43)
            Button37.ForeColor = Color.White
            Button37.FlatAppearance.BorderColor = Color.Black
            Button25.FlatStyle = FlatStyle.Flat
            Button25.BackColor = Color.FromArgb(43, 43, 43)
            Button25.ForeColor = Color.White
            Button25.FlatAppearance.BorderColor = Color.Black
            Button26.FlatStyle = FlatStyle.Flat
            Button26.BackColor = Color.FromArgb(43, 43, 43)
            Button26.ForeColor = Color.White
            Button26.FlatAppearance.BorderColor = Color.Black

            ' Panel1 and Label290 to Label293 share the 43,43,43 surface used for the buttons,
            ' with white text so it stays readable on that surface.
            Panel1.BackColor = Color.FromArgb(43, 43, 43)
            Panel1.ForeColor = Color.White
            Label290.BackColor = Color.FromArgb(43, 43, 43)
            Label290.ForeColor = Color.White
            Label291.BackColor = Color.FromArgb(43, 43, 43)
            Label291.ForeColor = Color.White
            Label292.BackColor = Color.FromArgb(43, 43, 43)
            Label292.ForeColor = Color.White
            Label294.BackColor = Color.White
            Label294.ForeColor = Color.White
            Label302.BackColor = Color.White
            Label302.ForeColor = Color.White
            Label293.BackColor = Color.FromArgb(43, 43, 43)
            Label293.ForeColor = Color.White

            Button121.FlatStyle = FlatStyle.Flat
            Button121.BackColor = Color.FromArgb(43, 43, 43)
            Button121.ForeColor = Color.White
            Button121.FlatAppearance.BorderColor = Color.Black
            Button120.FlatStyle = FlatStyle.Flat
            Button120.BackColor = Color.FromArgb(43, 43, 43)
            Button120.ForeColor = Color.White
            Button120.FlatAppearance.BorderColor = Color.Black
            Button126.FlatStyle = FlatStyle.Flat
            Button126.BackColor = Color.FromArgb(43, 43, 43)
            Button126.ForeColor = Color.White
            Button126.FlatAppearance.BorderColor = Color.Black

            Button18.FlatStyle = FlatStyle.Flat
            Button18.BackColor = Color.FromArgb(43, 43, 43)
            Button18.ForeColor = Color.White
            Button18.FlatAppearance.BorderColor = Color.Black
            Button13.FlatStyle = FlatStyle.Flat
            Button13.BackColor = Color.FromArgb(43, 43, 43)
            Button13.ForeColor = Color.White
            Button13.FlatAppearance.BorderColor = Color.Black
            Button24.FlatStyle = FlatStyle.Flat
            Button24.BackColor = Color.FromArgb(43, 43, 43)
            Button24.ForeColor = Color.White
            Button24.FlatAppearance.BorderColor = Color.Black
            Button2.FlatStyle = FlatStyle.Flat
            Button2.BackColor = Color.FromArgb(43, 43, 43)
            Button2.ForeColor = Color.White
            Button2.FlatAppearance.BorderColor = Color.Black

            Button1.FlatStyle = FlatStyle.Flat
            Button1.BackColor = Color.FromArgb(43, 43, 43)
            Button1.ForeColor = Color.White
            Button1.FlatAppearance.BorderColor = Color.Black
            Button30.FlatStyle = FlatStyle.Flat
            Button30.BackColor = Color.FromArgb(43, 43, 43)
            Button30.ForeColor = Color.White
            Button30.FlatAppearance.BorderColor = Color.Black

            Button34.FlatStyle = FlatStyle.Flat
            Button34.BackColor = Color.FromArgb(43, 43, 43)
            Button34.ForeColor = Color.White
            Button34.FlatAppearance.BorderColor = Color.Black
            Button36.FlatStyle = FlatStyle.Flat
            Button36.BackColor = Color.FromArgb(43, 43, 43)
            Button36.ForeColor = Color.White
            Button36.FlatAppearance.BorderColor = Color.Black
            Button49.FlatStyle = FlatStyle.Flat
            Button49.BackColor = Color.FromArgb(43, 43, 43)
            Button49.ForeColor = Color.White
            Button49.FlatAppearance.BorderColor = Color.Black
            Button56.FlatStyle = FlatStyle.Flat
            Button56.BackColor = Color.FromArgb(43, 43, 43)
            Button56.ForeColor = Color.White
            Button56.FlatAppearance.BorderColor = Color.Black
            Button60.FlatStyle = FlatStyle.Flat
            Button60.BackColor = Color.FromArgb(43, 43, 43)
            Button60.ForeColor = Color.White
            Button60.FlatAppearance.BorderColor = Color.Black

            Button4.FlatStyle = FlatStyle.Flat
            Button4.BackColor = Color.FromArgb(43, 43, 43)
            Button4.ForeColor = Color.White
            Button4.FlatAppearance.BorderColor = Color.Black
            Button5.FlatStyle = FlatStyle.Flat
            Button5.BackColor = Color.FromArgb(43, 43, 43)
            Button5.ForeColor = Color.White
            Button5.FlatAppearance.BorderColor = Color.Black
            Button6.FlatStyle = FlatStyle.Flat
            Button6.BackColor = Color.FromArgb(43, 43, 43)
            Button6.ForeColor = Color.White
            Button6.FlatAppearance.BorderColor = Color.Black

            Button3.FlatStyle = FlatStyle.Flat
            Button3.BackColor = Color.FromArgb(43, 43, 43)
            Button3.ForeColor = Color.White
            Button3.FlatAppearance.BorderColor = Color.Black
            Button31.FlatStyle = FlatStyle.Flat
            Button31.BackColor = Color.FromArgb(43, 43, 43)
            Button31.ForeColor = Color.White
            Button31.FlatAppearance.BorderColor = Color.Black
            Button35.FlatStyle = FlatStyle.Flat
            Button35.BackColor = Color.FromArgb(43, 43, 43)
            Button35.ForeColor = Color.White
            Button35.FlatAppearance.BorderColor = Color.Black
            Button32.FlatStyle = FlatStyle.Flat
            Button32.BackColor = Color.FromArgb(43, 43, 43)
            Button32.ForeColor = Color.White
            Button32.FlatAppearance.BorderColor = Color.Black
            Button106.FlatStyle = FlatStyle.Flat
            Button106.BackColor = Color.FromArgb(43, 43, 43)
            Button106.ForeColor = Color.White
            Button106.FlatAppearance.BorderColor = Color.Black
            Button55.FlatStyle = FlatStyle.Flat
            Button55.BackColor = Color.FromArgb(43, 43, 43)
            Button55.ForeColor = Color.White
            Button55.FlatAppearance.BorderColor = Color.Black

            ' Panel2, Label14 and Label3 to Label5 take the 43,43,43 surface, while Label6 takes
            ' the 32,32,32 window colour, so Label6 blends into the form background rather than
            ' the panel surface. When the admin flag is set, Label3's colours here are replaced by
            ' the Silver highlight in the admin block below.
            Panel2.BackColor = Color.FromArgb(43, 43, 43)
            Panel2.ForeColor = Color.White
            Label14.BackColor = Color.FromArgb(43, 43, 43)
            Label14.ForeColor = Color.White
            Label3.BackColor = Color.FromArgb(43, 43, 43)
            Label3.ForeColor = Color.White
            Label4.BackColor = Color.FromArgb(43, 43, 43)
            Label4.ForeColor = Color.White
            Label5.BackColor = Color.FromArgb(43, 43, 43)
            Label5.ForeColor = Color.White
            Label6.BackColor = Color.FromArgb(32, 32, 32)
            Label6.ForeColor = Color.White
            Button50.FlatStyle = FlatStyle.Flat
            Button50.BackColor = Color.FromArgb(43, 43, 43)
            Button50.ForeColor = Color.White
            Button50.FlatAppearance.BorderColor = Color.Black

            Button51.FlatStyle = FlatStyle.Flat
            Button51.BackColor = Color.FromArgb(43, 43, 43)
            Button51.ForeColor = Color.White
            Button51.FlatAppearance.BorderColor = Color.Black

            ' Label7 to Label10 also use the 32,32,32 window colour, matching Label6. In the light
            ' branch all five use White, again matching the window.
            Label7.BackColor = Color.FromArgb(32, 32, 32)
            Label7.ForeColor = Color.White
            Label8.BackColor = Color.FromArgb(32, 32, 32)
            Label8.ForeColor = Color.White
            Label9.BackColor = Color.FromArgb(32, 32, 32)
            Label9.ForeColor = Color.White
            Label10.BackColor = Color.FromArgb(32, 32, 32)
            Label10.ForeColor = Color.White

            ' Form2 here is the Visual Basic default form instance, so these settings go to that
            ' one shared instance and stay on it until it is shown, whether or not it is on screen
            ' yet. Referring to Form2 creates the default instance if it does not exist yet, so
            ' this load also constructs Form2. A form made with New Form2 would not receive these
            ' colours.
            Form2.BackColor = Color.FromArgb(32, 32, 32)
            Form2.Label2.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Label2.ForeColor = Color.White
            Form2.Label3.BackColor = Color.FromArgb(32, 32, 32)
            Form2.Label3.ForeColor = Color.White
            Form2.Label5.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Label5.ForeColor = Color.White
            Form2.Label6.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Label6.ForeColor = Color.White
            Form2.Label7.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Label7.ForeColor = Color.White
            Form2.Label8.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Label8.ForeColor = Color.White

            ' Form2's buttons use 50,50,50, one step lighter than Form2's labels and panels at
            ' 43,43,43, so they stand out against them.
            Form2.Button1.FlatStyle = FlatStyle.Flat
            Form2.Button1.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button1.ForeColor = Color.White
            Form2.Button1.FlatAppearance.BorderColor = Color.Black
            Form2.Button2.FlatStyle = FlatStyle.Flat
            Form2.Button2.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button2.ForeColor = Color.White
            Form2.Button2.FlatAppearance.BorderColor = Color.Black
            Form2.Button3.FlatStyle = FlatStyle.Flat
            Form2.Button3.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button3.ForeColor = Color.White
            Form2.Button3.FlatAppearance.BorderColor = Color.Black
            Form2.Button4.FlatStyle = FlatStyle.Flat
            Form2.Button4.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button4.ForeColor = Color.White
            Form2.Button4.FlatAppearance.BorderColor = Color.Black
            Form2.Button7.FlatStyle = FlatStyle.Flat
            Form2.Button7.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button7.ForeColor = Color.White
            Form2.Button7.FlatAppearance.BorderColor = Color.Black
            Form2.Button8.FlatStyle = FlatStyle.Flat
            Form2.Button8.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button8.ForeColor = Color.White
            Form2.Button8.FlatAppearance.BorderColor = Color.Black

            Form2.Button9.FlatStyle = FlatStyle.Flat
            Form2.Button9.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button9.ForeColor = Color.White
            Form2.Button9.FlatAppearance.BorderColor = Color.Black

            Form2.Button10.FlatStyle = FlatStyle.Flat
            Form2.Button10.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button10.ForeColor = Color.White
            Form2.Button10.FlatAppearance.BorderColor = Color.Black

            Form2.Button17.FlatStyle = FlatStyle.Flat
            Form2.Button17.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button17.ForeColor = Color.White
            Form2.Button17.FlatAppearance.BorderColor = Color.Black
            Form2.Button18.FlatStyle = FlatStyle.Flat
            Form2.Button18.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button18.ForeColor = Color.White
            Form2.Button18.FlatAppearance.BorderColor = Color.Black

            ' Form2's Panel1 to Panel5 use the same 43,43,43 surface as this form's panels.
            ' ForeColor is an ambient property in WinForms, so the white set on a panel also
            ' reaches child controls that do not set their own ForeColor.
            Form2.Panel1.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Panel1.ForeColor = Color.White
            Form2.Panel2.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Panel2.ForeColor = Color.White
            Form2.Panel3.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Panel3.ForeColor = Color.White
            Form2.Panel4.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Panel4.ForeColor = Color.White
            Form2.Panel5.BackColor = Color.FromArgb(43, 43, 43)
            Form2.Panel5.ForeColor = Color.White

        Else
            ' The light branch restores the same controls to light colours: the window and most
            ' buttons go White with Black text. This handler applies the palette once, at load.
            Me.BackColor = Color.White
            ' FlatStyle.System hands drawing to the operating system, which is what removes the
            ' flat dark look. Under that style WinForms does not paint BackColor, so the White
            ' BackColor matters only if the style is changed later.
            Button29.FlatStyle = FlatStyle.System
            Button29.BackColor = Color.White
            Button29.ForeColor = Color.Black
            Button27.FlatStyle = FlatStyle.System
            Button27.BackColor = Color.White
            Button27.ForeColor = Color.Black
            Button28.FlatStyle = FlatStyle.System
            Button28.BackColor = Color.White
            Button28.ForeColor = Color.Black
            Button10.FlatStyle = FlatStyle.System
            Button10.BackColor = Color.White
            Button10.ForeColor = Color.Black
            Button16.FlatStyle = FlatStyle.System
            Button16.BackColor = Color.White
            Button16.ForeColor = Color.Black
            Button17.FlatStyle = FlatStyle.System
            Button17.BackColor = Color.White
            Button17.ForeColor = Color.Black
            Button7.FlatStyle = FlatStyle.System
            Button7.BackColor = Color.White
            Button7.ForeColor = Color.Black
            Button14.FlatStyle = FlatStyle.System
            Button14.BackColor = Color.White
            Button14.ForeColor = Color.Black
            Button8.FlatStyle = FlatStyle.System
            Button8.BackColor = Color.White
            Button8.ForeColor = Color.Black
            Button19.FlatStyle = FlatStyle.System
            Button19.BackColor = Color.White
            Button19.ForeColor = Color.Black

            Button57.FlatStyle = FlatStyle.System
            Button57.BackColor = Color.White
            Button57.ForeColor = Color.Black
            Button58.FlatStyle = FlatStyle.System
            Button58.BackColor = Color.White
            Button58.ForeColor = Color.Black
            Button59.FlatStyle = FlatStyle.System
            Button59.BackColor = Color.White
            Button59.ForeColor = Color.Black

            Button64.FlatStyle = FlatStyle.System
            Button64.BackColor = Color.White
            Button64.ForeColor = Color.Black
            Button65.FlatStyle = FlatStyle.System
            Button65.BackColor = Color.White
            Button65.ForeColor = Color.Black

            Button15.FlatStyle = FlatStyle.System
            Button15.BackColor = Color.White
            Button15.ForeColor = Color.Black
            Button41.FlatStyle = FlatStyle.System
            Button41.BackColor = Color.White
            Button41.ForeColor = Color.Black

            Button52.FlatStyle = FlatStyle.System
            Button52.BackColor = Color.White
            Button52.ForeColor = Color.Black
            Button53.FlatStyle = FlatStyle.System
            Button53.BackColor = Color.White
            Button53.ForeColor = Color.Black
            Button61.FlatStyle = FlatStyle.System
            Button61.BackColor = Color.White
            Button61.ForeColor = Color.Black
            Button62.FlatStyle = FlatStyle.System
            Button62.BackColor = Color.White
            Button62.ForeColor = Color.Black
            Button63.FlatStyle = FlatStyle.System
            Button63.BackColor = Color.White
            Button63.ForeColor = Color.Black
            Button54.FlatStyle = FlatStyle.System
            Button54.BackColor = Color.White
            Button54.ForeColor = Color.Black
            Button44.FlatStyle = FlatStyle.System
            Button44.BackColor = Color.White
            Button44.ForeColor = Color.Black
            Button22.FlatStyle = FlatStyle.System
            Button22.BackColor = Color.White
            Button22.ForeColor = Color.Black
            Button23.FlatStyle = FlatStyle.System
            Button23.BackColor = Color.White
            Button23.ForeColor = Color.Black
            Button20.FlatStyle = FlatStyle.System
            Button20.BackColor = Color.White
            Button20.ForeColor = Color.Black
            Button11.FlatStyle = FlatStyle.System
            Button11.BackColor = Color.White
            Button11.ForeColor = Color.Black
            Button21.FlatStyle = FlatStyle.System
            Button21.BackColor = Color.White
            Button21.ForeColor = Color.Black
            Button12.FlatStyle = FlatStyle.System
            Button12.BackColor = Color.White
            Button12.ForeColor = Color.Black
            Button9.FlatStyle = FlatStyle.System
            Button9.BackColor = Color.White
            Button9.ForeColor = Color.Black
            Button38.FlatStyle = FlatStyle.System
            Button38.BackColor = Color.White
            Button38.ForeColor = Color.Black
            Button39.FlatStyle = FlatStyle.System
            Button39.BackColor = Color.White
            Button39.ForeColor = Color.Black
            Button40.FlatStyle = FlatStyle.System
            Button40.BackColor = Color.White
            Button40.ForeColor = Color.Black

            Button42.FlatStyle = FlatStyle.System
            Button42.BackColor = Color.White
            Button42.ForeColor = Color.Black
            Button43.FlatStyle = FlatStyle.System
            Button43.BackColor = Color.White
            Button43.ForeColor = Color.Black

            Button45.FlatStyle = FlatStyle.System
            Button45.BackColor = Color.White
            Button45.ForeColor = Color.Black
            Button46.FlatStyle = FlatStyle.System
            Button46.BackColor = Color.White
            Button46.ForeColor = Color.Black
            Button48.FlatStyle = FlatStyle.System
            Button48.BackColor = Color.White
            Button48.ForeColor = Color.Black
            Button47.FlatStyle = FlatStyle.System
            Button47.BackColor = Color.White
            Button47.ForeColor = Color.Black

            Button37.FlatStyle = FlatStyle.System
            Button37.BackColor = Color.White
            Button37.ForeColor = Color.Black
            Button25.FlatStyle = FlatStyle.System
            Button25.BackColor = Color.White
            Button25.ForeColor = Color.Black
            Button26.FlatStyle = FlatStyle.System
            Button26.BackColor = Color.White
            Button26.ForeColor = Color.Black

            ' Panel1 and its labels use light grey 231,231,231 where the dark branch used
            ' 43,43,43, keeping the same contrast between panel and window, with the window White.
            Panel1.BackColor = Color.FromArgb(231, 231, 231)
            Panel1.ForeColor = Color.Black
            Label290.BackColor = Color.FromArgb(231, 231, 231)
            Label290.ForeColor = Color.Black
            Label291.BackColor = Color.FromArgb(231, 231, 231)
            Label291.ForeColor = Color.Black
            Label292.BackColor = Color.FromArgb(231, 231, 231)
            Label292.ForeColor = Color.Black
            ' Label294 and Label302 use SystemColors.ControlDark, a system colour that follows the
            ' user's Windows colour settings instead of a fixed RGB value. The lower-case c in
            ' Backcolor makes no difference, because Visual Basic names are case-insensitive.
            Label294.Backcolor = SystemColors.ControlDark
            Label294.ForeColor = Color.Black
            Label302.Backcolor = SystemColors.ControlDark
            Label302.ForeColor = Color.Black
            Label293.BackColor = Color.FromArgb(231, 231, 231)
            Label293.ForeColor = Color.Black

            Button121.FlatStyle = FlatStyle.System
            Button121.BackColor = Color.White
            Button121.ForeColor = Color.Black
            Button120.FlatStyle = FlatStyle.System
            Button120.BackColor = Color.White
            Button120.ForeColor = Color.Black
            Button126.FlatStyle = FlatStyle.System
            Button126.BackColor = Color.White
            Button126.ForeColor = Color.Black

            Button18.FlatStyle = FlatStyle.System
            Button18.BackColor = Color.White
            Button18.ForeColor = Color.Black
            Button13.FlatStyle = FlatStyle.System
            Button13.BackColor = Color.White
            Button13.ForeColor = Color.Black
            Button24.FlatStyle = FlatStyle.System
            Button24.BackColor = Color.White
            Button24.ForeColor = Color.Black
            Button2.FlatStyle = FlatStyle.System
            Button2.BackColor = Color.White
            Button2.ForeColor = Color.Black
            Button1.FlatStyle = FlatStyle.System
            Button1.BackColor = Color.White
            Button1.ForeColor = Color.Black
            Button30.FlatStyle = FlatStyle.System
            Button30.BackColor = Color.White
            Button30.ForeColor = Color.Black
            Button34.FlatStyle = FlatStyle.System
            Button34.BackColor = Color.White
            Button34.ForeColor = Color.Black
            Button36.FlatStyle = FlatStyle.System
            Button36.BackColor = Color.White
            Button36.ForeColor = Color.Black
            Button49.FlatStyle = FlatStyle.System
            Button49.BackColor = Color.White
            Button49.ForeColor = Color.Black
            Button56.FlatStyle = FlatStyle.System
            Button56.BackColor = Color.White
            Button56.ForeColor = Color.Black
            Button60.FlatStyle = FlatStyle.System
            Button60.BackColor = Color.White
            Button60.ForeColor = Color.Black
            Button4.FlatStyle = FlatStyle.System
            Button4.BackColor = Color.White
            Button4.ForeColor = Color.Black
            Button5.FlatStyle = FlatStyle.System
            Button5.BackColor = Color.White
            Button5.ForeColor = Color.Black
            Button6.FlatStyle = FlatStyle.System
            Button6.BackColor = Color.White
            Button6.ForeColor = Color.Black
            Button3.FlatStyle = FlatStyle.System
            Button3.BackColor = Color.White
            Button3.ForeColor = Color.Black
            Button31.FlatStyle = FlatStyle.System
            Button31.BackColor = Color.White
            Button31.ForeColor = Color.Black
            Button35.FlatStyle = FlatStyle.System
            Button35.BackColor = Color.White
            Button35.ForeColor = Color.Black
            Button32.FlatStyle = FlatStyle.System
            Button32.BackColor = Color.White
            Button32.ForeColor = Color.Black
            Button106.FlatStyle = FlatStyle.System
            Button106.BackColor = Color.White
            Button106.ForeColor = Color.Black
            Button55.FlatStyle = FlatStyle.System
            Button55.BackColor = Color.White
            Button55.ForeColor = Color.Black
            ' Panel2, Label14 and Label3 to Label5 use SystemColors.Control rather than White.
            ' This mirrors the dark branch, where they share the panel surface rather than the
            ' window colour.
            Panel2.BackColor = SystemColors.Control
            Panel2.ForeColor = Color.Black
            Label14.BackColor = SystemColors.Control
            Label14.ForeColor = Color.Black
            Label3.BackColor = SystemColors.Control
            Label3.ForeColor = Color.Black
            Label4.BackColor = SystemColors.Control
            Label4.ForeColor = Color.Black
            Label5.BackColor = SystemColors.Control
            Label5.ForeColor = Color.Black
            ' Label6 to Label10 go White, the window colour, mirroring the 32,32,32 window colour
            ' they get in the dark branch.
            Label6.BackColor = Color.White
            Label6.ForeColor = Color.Black
            Button50.FlatStyle = FlatStyle.System
            Button50.BackColor = Color.White
            Button50.ForeColor = Color.Black
            Button51.FlatStyle = FlatStyle.System
            Button51.BackColor = Color.White
            Button51.ForeColor = Color.Black
            Label7.BackColor = Color.White
            Label7.ForeColor = Color.Black
            Label8.BackColor = Color.White
            Label8.ForeColor = Color.Black
            Label9.BackColor = Color.White
            Label9.ForeColor = Color.Black
            Label10.BackColor = Color.White
            Label10.ForeColor = Color.Black
            Button26.FlatStyle = FlatStyle.System
            Button26.BackColor = Color.White
            Button26.ForeColor = Color.Black

            ' Form2 goes back to White, with SystemColors.Control for its labels, buttons and
            ' panels, and as in the dark branch these settings go to the default instance.
            ' Form2.Button5 and Form2.Button6 appear only in this branch, so in dark mode they
            ' keep whatever colours they already had.
            Form2.BackColor = Color.White
            Form2.Label2.BackColor = SystemColors.Control
            Form2.Label2.ForeColor = Color.Black
            Form2.Label3.BackColor = Color.White
            Form2.Label3.ForeColor = Color.Black
            Form2.Label5.BackColor = SystemColors.Control
            Form2.Label5.ForeColor = Color.Black
            Form2.Label6.BackColor = SystemColors.Control
            Form2.Label6.ForeColor = Color.Black
            Form2.Label7.BackColor = SystemColors.Control
            Form2.Label7.ForeColor = Color.Black
            Form2.Label8.BackColor = SystemColors.Control
            Form2.Label8.ForeColor = Color.Black

            Form2.Button1.FlatStyle = FlatStyle.System
            Form2.Button1.BackColor = SystemColors.Control
            Form2.Button1.ForeColor = Color.Black
            Form2.Button2.FlatStyle = FlatStyle.System
            Form2.Button2.BackColor = SystemColors.Control
            Form2.Button2.ForeColor = Color.Black
            Form2.Button4.FlatStyle = FlatStyle.System
            Form2.Button4.BackColor = SystemColors.Control
            Form2.Button4.ForeColor = Color.Black
            Form2.Button3.FlatStyle = FlatStyle.System
            Form2.Button3.BackColor = SystemColors.Control
            Form2.Button3.ForeColor = Color.Black
            Form2.Button5.FlatStyle = FlatStyle.System
            Form2.Button5.BackColor = SystemColors.Control
            Form2.Button5.ForeColor = Color.Black
            Form2.Button6.FlatStyle = FlatStyle.System
            Form2.Button6.BackColor = SystemColors.Control
            Form2.Button6.ForeColor = Color.Black
            Form2.Button7.FlatStyle = FlatStyle.System
            Form2.Button7.BackColor = SystemColors.Control
            Form2.Button7.ForeColor = Color.Black
            Form2.Button8.FlatStyle = FlatStyle.System
            Form2.Button8.BackColor = SystemColors.Control
            Form2.Button8.ForeColor = Color.Black

            Form2.Button9.FlatStyle = FlatStyle.System
            Form2.Button9.BackColor = SystemColors.Control
            Form2.Button9.ForeColor = Color.Black

            Form2.Button10.FlatStyle = FlatStyle.System
            Form2.Button10.BackColor = SystemColors.Control
            Form2.Button10.ForeColor = Color.Black

            Form2.Button17.FlatStyle = FlatStyle.System
            Form2.Button17.BackColor = SystemColors.Control
            Form2.Button17.ForeColor = Color.Black
            Form2.Button18.FlatStyle = FlatStyle.System
            Form2.Button18.BackColor = SystemColors.Control
            Form2.Button18.ForeColor = Color.Black

            Form2.Panel1.BackColor = SystemColors.Control
            Form2.Panel1.ForeColor = Color.Black
            Form2.Panel2.BackColor = SystemColors.Control
            Form2.Panel2.ForeColor = Color.Black
            Form2.Panel3.BackColor = SystemColors.Control
            Form2.Panel3.ForeColor = Color.Black
            Form2.Panel4.BackColor = SystemColors.Control
            Form2.Panel4.ForeColor = Color.Black
            Form2.Panel5.BackColor = SystemColors.Control
            Form2.Panel5.ForeColor = Color.Black
        End If
        ' The Button33 click handler is called directly, with Button33 as sender and empty event
        ' arguments, so it runs as if the button had been clicked. It comes after the theme, so
        ' any colours it sets are not overwritten by the blocks above. It comes before the admin
        ' block, whose settings therefore land last.
        Button33_Click(Button33, System.EventArgs.Empty)

        ' IXRORIO_ADMIN is a request left in the shared config file. The match is exact: only "1"
        ' opens the admin view, and any other value just starts Timer13.
        Label11.Text = ReadINI("MAIN", "IXRORIO_ADMIN", TextBox2.Text)
        If Label11.Text = "1" Then
            ' Label3_Click is called directly with Label3 as sender and empty arguments, the same
            ' as a user click on Label3. The Silver and Black colours are set after both that call
            ' and the theme, so they are Label3's final colours, replacing the 43,43,43 or
            ' SystemColors.Control set above.
            Label3_Click(Label3, System.EventArgs.Empty)
            Label3.BackColor = Color.Silver
            Label3.ForeColor = Color.Black
            ' Writing "0" back makes the flag one-shot: the next load reads "0" and skips this
            ' block. The write comes after the admin view is opened, so if Label3_Click throws,
            ' the write is skipped and the flag stays "1". The return value of
            ' WritePrivateProfileString is not checked, so a failed write, for example to a
            ' read-only file, gives no sign and the flag also stays set.
            WritePrivateProfileString("MAIN", "IXRORIO_ADMIN", "0", TextBox2.Text)
            ' DARKMODE is read again rather than reusing the earlier result, and Label2 is
            ' coloured to match the palette. In dark mode it gets 43,43,43 with white text;
            ' otherwise it gets SystemColors.Control with black text, the same pairs used for the
            ' panel labels above.
            Label79.Text = ReadINI("MAIN", "DARKMODE", TextBox2.Text)
            If Label79.Text = "ON" Then
                Label2.BackColor = Color.FromArgb(43, 43, 43)
                Label2.ForeColor = Color.White
            Else
                Label2.BackColor = SystemColors.Control
                Label2.ForeColor = Color.Black
            End If

            ' Both branches enable Timer13, so it starts on every load; the admin branch only adds
            ' work before it.
            Timer13.Enabled = True
        Else
            Timer13.Enabled = True
        End If

    End Sub

End Class
