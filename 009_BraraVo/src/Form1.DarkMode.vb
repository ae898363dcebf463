' Applies a dark or a light colour scheme to Form1 and to the default instance of Form2, based on
' a DARKMODE setting read from an INI file. One handler serves the ticks of two timers, so the
' scheme is read and reapplied on every tick of either timer, not only when the setting changes.
' Each tick stores the value read into Label79, then runs one of two long branches that set
' FlatStyle, BackColor and ForeColor control by control. Five labels are skipped in both branches
' while their back colour is Silver, so that state survives repeated ticks. The only shared state
' is the controls' own properties.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '/////////////////////////////////////////////////////////////////////////
    '/// TIMER13 - Updates the UI according to the DarkMode setting
    Private Sub Timer13_Tick(sender As Object, e As EventArgs) Handles Timer13.Tick, Timer19.Tick
        'READ THE DARKMODE VALUE IN THE INI FILE.
        Label79.Text = (ReadINI("MAIN", "DARKMODE", TextBox2.Text))
        ' Only the exact text "ON" selects the dark branch. Any other value, including an empty
        ' result, falls through to the light branch. The value is compared through Label79.Text,
        ' so whatever ReadINI returns is also left on that label until the next tick overwrites
        ' it.
        If (Label79.Text = "ON") Then
            ' The dark palette uses three greys. 32,32,32 is used for the form surface and the
            ' Label6 to Label10 group. 43,43,43 is used for Form1's buttons, its two panels and
            ' most of its labels. 50,50,50 is used for the buttons on Form2. No shared colour
            ' variable exists, so changing a shade means editing every block that uses it in both
            ' branches.
            Me.BackColor = Color.FromArgb(32, 32, 32)
            ' Each Form1 button gets the same four settings. FlatStyle must be Flat for the custom
            ' BackColor and FlatAppearance to be drawn. With FlatStyle.System the operating system
            ' paints the button and ignores those colours. A new button needs its own block here
            ' and a matching block in the light branch, or it keeps whatever colours it had
            ' before.
            Button29.FlatStyle = FlatStyle.Flat
            Button29.BackColor = Color.FromArgb(43, 43, 43)
            Button29.ForeColor = Color.White
            ' The black border outlines each 43,43,43 button face against the 32,32,32 form
            ' background. FlatAppearance is only used while FlatStyle is Flat, so this value has
            ' no visible effect once the light branch switches the button back to System.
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
            ' Every Form1 button in this branch receives the same literal values. Changing the
            ' dark button shade means editing each of these blocks and, for consistency, the Form2
            ' blocks that use the nearby 50,50,50 shade.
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
            ' The order of these blocks carries no meaning, because each assignment touches only
            ' its own control. Button2 and Button1 are treated exactly like the buttons before
            ' them.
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
            ' Panel1 and Label290 to Label293 are set to the same 43,43,43 shade here. In the
            ' light branch they switch together to a fixed 231,231,231, so the group stays uniform
            ' in both modes.
            Panel1.BackColor = Color.FromArgb(43, 43, 43)
            Panel1.ForeColor = Color.White
            Label290.BackColor = Color.FromArgb(43, 43, 43)
            Label290.ForeColor = Color.White
            Label291.BackColor = Color.FromArgb(43, 43, 43)
            Label291.ForeColor = Color.White
            Label292.BackColor = Color.FromArgb(43, 43, 43)
            Label292.ForeColor = Color.White
            ' Label294 and Label302 get a back colour different from their 43,43,43 neighbours. In
            ' the light branch they use SystemColors.ControlDark instead of the 231,231,231 given
            ' to the rest of the group.
            Label294.BackColor = Color.White
            Label294.ForeColor = Color.White
            Label302.BackColor = Color.White
            Label302.ForeColor = Color.White
            Label293.BackColor = Color.FromArgb(43, 43, 43)
            Label293.ForeColor = Color.White
            ' Button121, Button120 and Button126 start a second run of buttons with the same
            ' four-setting pattern. The run continues through Button4 to Button106 below, and each
            ' of these buttons has a matching System and White block in the light branch.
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
            ' Button106 is the last Form1 button in this run, before Panel2 and the guarded
            ' labels. Counting Button50 and Button51 further down, the light branch covers exactly
            ' the same set of Form1 buttons as this branch.
            Button106.FlatStyle = FlatStyle.Flat
            Button106.BackColor = Color.FromArgb(43, 43, 43)
            Button106.ForeColor = Color.White
            Button106.FlatAppearance.BorderColor = Color.Black
            ' Panel2 shares the 43,43,43 shade with Panel1 in dark mode. In light mode it returns
            ' to SystemColors.Control rather than Panel1's fixed 231,231,231. On a system whose
            ' control colour differs from that grey, the two panels then no longer match.
            Panel2.BackColor = Color.FromArgb(43, 43, 43)
            Panel2.ForeColor = Color.White

            ' Label2, Label14, Label3, Label4 and Label5 are recoloured only when their back
            ' colour is not Silver. The test uses Color equality, which compares the colour's
            ' identity as well as its channels. A colour built with FromArgb(192,192,192) does not
            ' equal Color.Silver, and a label holding it would be overwritten. So the skip only
            ' works if Color.Silver itself was assigned.
            If Label2.BackColor = Color.Silver Then
            Else
                Label2.BackColor = Color.FromArgb(43, 43, 43)
                Label2.ForeColor = Color.White
            End If

            ' The empty Then branch is the skip. With no assignment made, a Silver label also
            ' keeps its current ForeColor, which is whatever was last given to it, possibly white
            ' from an earlier dark tick. Example: if Label14 is Silver on this tick, it stays
            ' Silver. Once it holds any other colour, the next dark tick paints it 43,43,43 with
            ' white text.
            If Label14.BackColor = Color.Silver Then
            Else
                Label14.BackColor = Color.FromArgb(43, 43, 43)
                Label14.ForeColor = Color.White
            End If
            If Label3.BackColor = Color.Silver Then
            Else
                Label3.BackColor = Color.FromArgb(43, 43, 43)
                Label3.ForeColor = Color.White
            End If
            If Label4.BackColor = Color.Silver Then
            Else
                Label4.BackColor = Color.FromArgb(43, 43, 43)
                Label4.ForeColor = Color.White
            End If
            ' Label5 is the last guarded label. A label added to this guarded group needs the same
            ' check in the light branch so that both modes skip it alike. A label with the guard
            ' in only one branch would lose its Silver colour on the first tick of the other mode.
            If Label5.BackColor = Color.Silver Then
            Else
                Label5.BackColor = Color.FromArgb(43, 43, 43)
                Label5.ForeColor = Color.White
            End If
            ' Label6 to Label10 take the form's own 32,32,32 rather than the 43,43,43 button
            ' shade, so they match the form surface. In light mode they turn White, again matching
            ' the form background set there.
            Label6.BackColor = Color.FromArgb(32, 32, 32)
            Label6.ForeColor = Color.White
            ' Button50 and Button51 sit between the label assignments but follow the same button
            ' pattern. The light branch gives them FlatStyle.System and White like every other
            ' Form1 button.
            Button50.FlatStyle = FlatStyle.Flat
            Button50.BackColor = Color.FromArgb(43, 43, 43)
            Button50.ForeColor = Color.White
            Button50.FlatAppearance.BorderColor = Color.Black
            Button51.FlatStyle = FlatStyle.Flat
            Button51.BackColor = Color.FromArgb(43, 43, 43)
            Button51.ForeColor = Color.White
            Button51.FlatAppearance.BorderColor = Color.Black
            Label7.BackColor = Color.FromArgb(32, 32, 32)
            Label7.ForeColor = Color.White
            Label8.BackColor = Color.FromArgb(32, 32, 32)
            Label8.ForeColor = Color.White
            Label9.BackColor = Color.FromArgb(32, 32, 32)
            Label9.ForeColor = Color.White
            Label10.BackColor = Color.FromArgb(32, 32, 32)
            Label10.ForeColor = Color.White
            ' From here on, the handler reaches Form2 through its class name. In Visual Basic this
            ' means the project's default instance of that form, which is created on first access
            ' if needed. As a result, the scheme is applied even before Form2 is first shown. A
            ' Form2 object built separately with New is not affected.
            Form2.BackColor = Color.FromArgb(32, 32, 32)
            ' Form2 has its own mapping. The form and Label3 take 32,32,32, while Label2 and
            ' Label5 to Label8 take 43,43,43. The light branch mirrors this: the form and Label3
            ' become White and the other four labels become SystemColors.Control.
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
            ' Form2's buttons use 50,50,50, one step lighter than the 43,43,43 on Form1, with the
            ' same flat style and black border. Twelve buttons are covered: Button1 to Button10,
            ' Button17 and Button18. The light branch restores the same twelve.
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
            Form2.Button5.FlatStyle = FlatStyle.Flat
            Form2.Button5.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button5.ForeColor = Color.White
            Form2.Button5.FlatAppearance.BorderColor = Color.Black
            Form2.Button6.FlatStyle = FlatStyle.Flat
            Form2.Button6.BackColor = Color.FromArgb(50, 50, 50)
            Form2.Button6.ForeColor = Color.White
            Form2.Button6.FlatAppearance.BorderColor = Color.Black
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
            ' Panel1 to Panel5 of Form2 all take 43,43,43. Their white ForeColor only shows on
            ' child controls that inherit the panel's fore colour rather than having one set
            ' themselves.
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
            ' The light branch mirrors the dark one control by control. White is used for the form
            ' and the Form1 buttons, a fixed 231,231,231 for Panel1 and its label group, and
            ' SystemColors.Control for Panel2, the guarded labels and Form2. It sets no border
            ' colours. The black borders from a dark tick stay stored in FlatAppearance but are
            ' not drawn under FlatStyle.System.
            Me.BackColor = Color.White
            ' With FlatStyle.System the operating system draws the button face, so the White
            ' BackColor assigned next is not what is painted. It does replace the 43,43,43 held in
            ' the property, so code that later reads BackColor, or switches the style back to
            ' Flat, gets white.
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
            ' Panel1 and Label290 to Label293 use a fixed 231,231,231 rather than a system colour.
            ' This group therefore stays the same light grey whatever the desktop colour settings
            ' are.
            Panel1.BackColor = Color.FromArgb(231, 231, 231)
            Panel1.ForeColor = Color.Black
            Label290.BackColor = Color.FromArgb(231, 231, 231)
            Label290.ForeColor = Color.Black
            Label291.BackColor = Color.FromArgb(231, 231, 231)
            Label291.ForeColor = Color.Black
            Label292.BackColor = Color.FromArgb(231, 231, 231)
            Label292.ForeColor = Color.Black
            ' Label294 and Label302 return to SystemColors.ControlDark, which follows the system's
            ' colour settings, unlike the fixed grey of their neighbours.
            Label294.BackColor = SystemColors.ControlDark
            Label294.ForeColor = Color.Black
            Label302.BackColor = SystemColors.ControlDark
            Label302.ForeColor = Color.Black
            Label293.BackColor = Color.FromArgb(231, 231, 231)
            Label293.ForeColor = Color.Black
            ' Button121, Button120 and Button126 go back to system drawing like the first run of
            ' buttons. The White back colour is stored but not painted while FlatStyle is System.
            Button121.FlatStyle = FlatStyle.System
            Button121.BackColor = Color.White
            Button121.ForeColor = Color.Black
            Button120.FlatStyle = FlatStyle.System
            Button120.BackColor = Color.White
            Button120.ForeColor = Color.Black
            Button126.FlatStyle = FlatStyle.System
            Button126.BackColor = Color.White
            Button126.ForeColor = Color.Black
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
            Panel2.BackColor = SystemColors.Control
            Panel2.ForeColor = Color.Black

            ' This is the same Silver guard as in the dark branch. A Silver label is left alone;
            ' any other label takes SystemColors.Control with black text. Example: a label painted
            ' 43,43,43 on the last dark tick is not Silver. When the file's value becomes anything
            ' other than ON, the next tick gives it SystemColors.Control.
            If Label2.BackColor = Color.Silver Then
            Else
                Label2.BackColor = SystemColors.Control
                Label2.ForeColor = Color.Black
            End If


            ' Label14 keeps its guard here as well. If the guard were dropped in only one branch,
            ' a Silver Label14 would be repainted on the first tick of that mode and would not
            ' regain Silver from this handler.
            If Label14.BackColor = Color.Silver Then
            Else
                Label14.BackColor = SystemColors.Control
                Label14.ForeColor = Color.Black
            End If
            If Label3.BackColor = Color.Silver Then
            Else
                Label3.BackColor = SystemColors.Control
                Label3.ForeColor = Color.Black
            End If
            If Label4.BackColor = Color.Silver Then
            Else
                Label4.BackColor = SystemColors.Control
                Label4.ForeColor = Color.Black
            End If
            If Label5.BackColor = Color.Silver Then
            Else
                Label5.BackColor = SystemColors.Control
                Label5.ForeColor = Color.Black
            End If
            ' Label6 to Label10 turn White to match the White form background set at the top of
            ' this branch, just as they matched 32,32,32 in dark mode.
            Label6.BackColor = Color.White
            Label6.ForeColor = Color.Black
            ' Button50 and Button51 return to system drawing. This completes the Form1 buttons
            ' handled with FlatStyle.Flat in the dark branch.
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

            ' Form2's light scheme uses White for the form itself and for Label3, and
            ' SystemColors.Control for its other labels, buttons and panels. On Form2, only those
            ' two surfaces differ from the system control colour.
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
            ' Form2's buttons go from 50,50,50 to SystemColors.Control. Their FlatAppearance
            ' border colour stays black from any earlier dark tick, which has no visible effect
            ' under FlatStyle.System.
            Form2.Button1.FlatStyle = FlatStyle.System
            Form2.Button1.BackColor = SystemColors.Control
            Form2.Button1.ForeColor = Color.Black
            Form2.Button2.FlatStyle = FlatStyle.System
            Form2.Button2.BackColor = SystemColors.Control
            Form2.Button2.ForeColor = Color.Black
            ' Button4 is set before Button3 here, unlike the dark branch. The order has no effect,
            ' since each block touches only its own button.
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
            ' Form2's five panels return to SystemColors.Control with black text. Children that
            ' take their fore colour from the panel show black again in light mode.
            Form2.Panel1.BackColor = SystemColors.Control
            Form2.Panel1.ForeColor = Color.Black
            Form2.Panel2.BackColor = SystemColors.Control
            Form2.Panel2.ForeColor = Color.Black
            Form2.Panel3.BackColor = SystemColors.Control
            Form2.Panel3.ForeColor = Color.Black
            Form2.Panel4.BackColor = SystemColors.Control
            Form2.Panel4.ForeColor = Color.Black
            ' Panel5 is the last control set. Nothing on Form2 is refreshed explicitly; each
            ' property assignment updates its control by itself.
            Form2.Panel5.BackColor = SystemColors.Control
            Form2.Panel5.ForeColor = Color.Black

        End If

    End Sub

End Class
