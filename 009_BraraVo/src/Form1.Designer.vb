Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.ProgressBar10 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar11 = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer13 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer14 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.Button126 = New System.Windows.Forms.Button()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Button120 = New System.Windows.Forms.Button()
        Me.Button121 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Timer15 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer16 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer17 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer18 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer19 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer20 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer21 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer22 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(219, 336)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 50)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Trim"
        Me.ToolTip1.SetToolTip(Me.Button1, "Run when the Retrim command isn't working")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(78, 336)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 50)
        Me.Button2.TabIndex = 46
        Me.Button2.Text = "Full Defrag"
        Me.ToolTip1.SetToolTip(Me.Button2, "Run when the Defrag command isn't working.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(78, 168)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(112, 50)
        Me.Button3.TabIndex = 40
        Me.Button3.Text = "Refresh Defrag"
        Me.ToolTip1.SetToolTip(Me.Button3, "Run when the Optimize button is grayed out.")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(78, 84)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(112, 50)
        Me.Button4.TabIndex = 37
        Me.Button4.Text = "DISM"
        Me.ToolTip1.SetToolTip(Me.Button4, "Run When Windows Is having problems.")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(219, 84)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(112, 50)
        Me.Button5.TabIndex = 38
        Me.Button5.Text = "System File Checker"
        Me.ToolTip1.SetToolTip(Me.Button5, "Run When Windows functions aren't working or crashes")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(360, 84)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(112, 50)
        Me.Button6.TabIndex = 39
        Me.Button6.Text = "Check Disk"
        Me.ToolTip1.SetToolTip(Me.Button6, "Run to verify file system integrity of a hard drive.")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(360, 168)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(112, 50)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "Network and Sharing Center"
        Me.ToolTip1.SetToolTip(Me.Button7, "Control Panel | Network and Sharing Center")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(360, 84)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(112, 50)
        Me.Button8.TabIndex = 11
        Me.Button8.Text = "Screen Saver"
        Me.ToolTip1.SetToolTip(Me.Button8, "Control Panel | Screen Saver Options")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(78, 168)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(112, 50)
        Me.Button9.TabIndex = 12
        Me.Button9.Text = "Power Options"
        Me.ToolTip1.SetToolTip(Me.Button9, "Control Panel | Power Options")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(78, 84)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(112, 50)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "Devices and Printers"
        Me.ToolTip1.SetToolTip(Me.Button10, "Control Panel | Devices and Printers")
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(219, 84)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(112, 50)
        Me.Button12.TabIndex = 25
        Me.Button12.Text = "Notifications and Actions"
        Me.ToolTip1.SetToolTip(Me.Button12, "Notifications and Actions")
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(219, 252)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(112, 50)
        Me.Button13.TabIndex = 44
        Me.Button13.Text = "Storage Sense"
        Me.ToolTip1.SetToolTip(Me.Button13, "Storage Sense")
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(78, 84)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(112, 50)
        Me.Button14.TabIndex = 24
        Me.Button14.Text = "Troubleshoot"
        Me.ToolTip1.SetToolTip(Me.Button14, "Troubleshoot")
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(219, 252)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(112, 50)
        Me.Button15.TabIndex = 31
        Me.Button15.Text = "Account Info"
        Me.ToolTip1.SetToolTip(Me.Button15, "Account Info")
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(219, 168)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(112, 50)
        Me.Button16.TabIndex = 4
        Me.Button16.Text = "Apps and Features"
        Me.ToolTip1.SetToolTip(Me.Button16, "Apps and Features")
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(219, 84)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(112, 50)
        Me.Button17.TabIndex = 10
        Me.Button17.Text = "Programs and Features"
        Me.ToolTip1.SetToolTip(Me.Button17, "Control Panel | Programs and Featuers")
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(78, 252)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(112, 50)
        Me.Button18.TabIndex = 43
        Me.Button18.Text = "Windows Update"
        Me.ToolTip1.SetToolTip(Me.Button18, "Windows Update")
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(360, 252)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(112, 50)
        Me.Button19.TabIndex = 32
        Me.Button19.Text = "Windows Activation"
        Me.ToolTip1.SetToolTip(Me.Button19, "Windows Activation")
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(360, 84)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(112, 50)
        Me.Button20.TabIndex = 26
        Me.Button20.Text = "Reset This PC"
        Me.ToolTip1.SetToolTip(Me.Button20, "Reset This PC")
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(78, 168)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(112, 50)
        Me.Button22.TabIndex = 27
        Me.Button22.Text = "Start Menu"
        Me.ToolTip1.SetToolTip(Me.Button22, "Start Menu Options")
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(78, 252)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(112, 50)
        Me.Button23.TabIndex = 30
        Me.Button23.Text = "Taskbar"
        Me.ToolTip1.SetToolTip(Me.Button23, "Taskbar Options")
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(360, 252)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(112, 50)
        Me.Button24.TabIndex = 45
        Me.Button24.Text = "Windows Security"
        Me.ToolTip1.SetToolTip(Me.Button24, "Windows Security Anti-Virus")
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(78, 168)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(112, 50)
        Me.Button25.TabIndex = 3
        Me.Button25.Text = "Windows Settings"
        Me.ToolTip1.SetToolTip(Me.Button25, "Windows Settings")
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(78, 84)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(112, 50)
        Me.Button26.TabIndex = 0
        Me.Button26.Text = "Control Panel"
        Me.ToolTip1.SetToolTip(Me.Button26, "Control Panel")
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(360, 84)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(112, 50)
        Me.Button28.TabIndex = 2
        Me.Button28.Text = "Printers and Scanners"
        Me.ToolTip1.SetToolTip(Me.Button28, "Printers and Scanners")
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(360, 168)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(112, 50)
        Me.Button29.TabIndex = 29
        Me.Button29.Text = "About System"
        Me.ToolTip1.SetToolTip(Me.Button29, "About System Properties")
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(219, 84)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(112, 50)
        Me.Button27.TabIndex = 1
        Me.Button27.Text = "Default Apps"
        Me.ToolTip1.SetToolTip(Me.Button27, "Default Apps")
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(219, 168)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(112, 50)
        Me.Button11.TabIndex = 13
        Me.Button11.Text = "AutoPlay"
        Me.ToolTip1.SetToolTip(Me.Button11, "Control Panel | AutoPlay Options")
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(360, 168)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(112, 50)
        Me.Button21.TabIndex = 14
        Me.Button21.Text = "Manage Network Passwords"
        Me.ToolTip1.SetToolTip(Me.Button21, "Control Panel | Manage Network Passwords")
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(219, 168)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(112, 50)
        Me.Button31.TabIndex = 41
        Me.Button31.Text = "Backup System Drivers"
        Me.ToolTip1.SetToolTip(Me.Button31, "Backup System Drivers")
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button106
        '
        Me.Button106.ForeColor = System.Drawing.Color.Black
        Me.Button106.Location = New System.Drawing.Point(220, 84)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(112, 50)
        Me.Button106.TabIndex = 35
        Me.Button106.Text = "Process Explorer"
        Me.ToolTip1.SetToolTip(Me.Button106, "Sysinternals® Process Explorer")
        Me.Button106.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.ForeColor = System.Drawing.Color.Black
        Me.Button32.Location = New System.Drawing.Point(360, 84)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(112, 50)
        Me.Button32.TabIndex = 36
        Me.Button32.Text = "Autoruns"
        Me.ToolTip1.SetToolTip(Me.Button32, "Sysinternals® Autoruns")
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(360, 166)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(112, 50)
        Me.Button35.TabIndex = 42
        Me.Button35.Text = "Windows 11 Bypass"
        Me.ToolTip1.SetToolTip(Me.Button35, "Bypass Windows 11 System Requirements")
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(78, 84)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(112, 50)
        Me.Button30.TabIndex = 33
        Me.Button30.Text = "Show | Hide Updates"
        Me.ToolTip1.SetToolTip(Me.Button30, "Show or Hide Windows Updates")
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(1155, 633)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(112, 50)
        Me.Button34.TabIndex = 34
        Me.Button34.Text = "Network Share"
        Me.ToolTip1.SetToolTip(Me.Button34, "Only use if you need to share a folder without a password through a Windows netwo" &
        "rk.")
        Me.Button34.UseVisualStyleBackColor = True
        Me.Button34.Visible = False
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(360, 336)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(112, 50)
        Me.Button36.TabIndex = 48
        Me.Button36.Text = "Power Plan Restore"
        Me.ToolTip1.SetToolTip(Me.Button36, "Restore Missing Power Plans in Windows® 10 or Windows® 11")
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(360, 420)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(112, 50)
        Me.Button37.TabIndex = 23
        Me.Button37.Text = "Mail"
        Me.ToolTip1.SetToolTip(Me.Button37, "Control Panel | Mail Options")
        Me.Button37.UseVisualStyleBackColor = True
        Me.Button37.Visible = False
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(78, 252)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(112, 50)
        Me.Button38.TabIndex = 15
        Me.Button38.Text = "Bitlocker"
        Me.ToolTip1.SetToolTip(Me.Button38, "Control Panel | Bitlocker Options")
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(219, 252)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(112, 50)
        Me.Button39.TabIndex = 16
        Me.Button39.Text = "File Explorer Options"
        Me.ToolTip1.SetToolTip(Me.Button39, "Control Panel | File Explorer Options")
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(360, 252)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(112, 50)
        Me.Button40.TabIndex = 17
        Me.Button40.Text = "Windows Defender Firewall"
        Me.ToolTip1.SetToolTip(Me.Button40, "Control Panel | Windows Defender Options")
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(360, 252)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(112, 50)
        Me.Button41.TabIndex = 8
        Me.Button41.Text = "Troubleshooting"
        Me.ToolTip1.SetToolTip(Me.Button41, "Troubleshooting Options")
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(78, 336)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(112, 50)
        Me.Button42.TabIndex = 18
        Me.Button42.Text = "File History"
        Me.ToolTip1.SetToolTip(Me.Button42, "Control Panel | File History Options")
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(219, 336)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(112, 50)
        Me.Button43.TabIndex = 19
        Me.Button43.Text = "Backup and Restore (Windows 7)"
        Me.ToolTip1.SetToolTip(Me.Button43, "Control Panel | Backup and Restore (Windows 7) Options")
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(219, 168)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(112, 50)
        Me.Button44.TabIndex = 28
        Me.Button44.Text = "Personalization"
        Me.ToolTip1.SetToolTip(Me.Button44, "Personalization Options")
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(78, 420)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(112, 50)
        Me.Button45.TabIndex = 21
        Me.Button45.Text = "Component Services"
        Me.ToolTip1.SetToolTip(Me.Button45, "Open Component Services")
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(219, 420)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(112, 50)
        Me.Button46.TabIndex = 22
        Me.Button46.Text = "MSRT"
        Me.ToolTip1.SetToolTip(Me.Button46, "Run the Microsoft Windows Software Removal Tool ")
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(360, 336)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(112, 50)
        Me.Button47.TabIndex = 20
        Me.Button47.Text = "Group Policy Editor"
        Me.ToolTip1.SetToolTip(Me.Button47, "Open Local Group Policy Editor")
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(219, 252)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(112, 50)
        Me.Button48.TabIndex = 7
        Me.Button48.Text = "Event Viewer"
        Me.ToolTip1.SetToolTip(Me.Button48, "Open Event Viewer")
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(78, 420)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(112, 50)
        Me.Button49.TabIndex = 49
        Me.Button49.Text = "MSConfig"
        Me.ToolTip1.SetToolTip(Me.Button49, "Open MSConfig")
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(31, 484)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(112, 50)
        Me.Button50.TabIndex = 50
        Me.Button50.Text = "Create Shortcut"
        Me.ToolTip1.SetToolTip(Me.Button50, "Create Parks Tools Desktop Shortcut")
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(78, 252)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(112, 50)
        Me.Button51.TabIndex = 6
        Me.Button51.Text = "Task Manager"
        Me.ToolTip1.SetToolTip(Me.Button51, "Control Panel | Network and Sharing Center")
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(78, 336)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(112, 50)
        Me.Button52.TabIndex = 9
        Me.Button52.Text = "Print Server Properties"
        Me.ToolTip1.SetToolTip(Me.Button52, "Printer Troubleshooting OptionsTroubleshooting Options")
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(218, 336)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(112, 50)
        Me.Button53.TabIndex = 10
        Me.Button53.Text = "Password"
        Me.ToolTip1.SetToolTip(Me.Button53, "Open two websites that help you with password creation and testing.")
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(360, 420)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(112, 50)
        Me.Button54.TabIndex = 14
        Me.Button54.Text = "Create Passwords"
        Me.ToolTip1.SetToolTip(Me.Button54, "Open 1password.com® Website")
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.ForeColor = System.Drawing.Color.Black
        Me.Button55.Location = New System.Drawing.Point(220, 168)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(112, 50)
        Me.Button55.TabIndex = 37
        Me.Button55.Text = "CrystalDiskInfo"
        Me.ToolTip1.SetToolTip(Me.Button55, "Help with internal storage problems.")
        Me.Button55.UseVisualStyleBackColor = True
        Me.Button55.Visible = False
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(219, 420)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(112, 50)
        Me.Button56.TabIndex = 50
        Me.Button56.Text = "WinGet"
        Me.ToolTip1.SetToolTip(Me.Button56, "The winget command line tool enables users to discover, install, upgrade, remove " &
        "and configure applications on Windows 10 and Windows 11 computers.")
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(78, 336)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(112, 50)
        Me.Button57.TabIndex = 33
        Me.Button57.Text = "Password Expiration"
        Me.ToolTip1.SetToolTip(Me.Button57, "Disable Local Windows Password Expiration")
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(219, 336)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(112, 50)
        Me.Button58.TabIndex = 34
        Me.Button58.Text = "Lock Screen"
        Me.ToolTip1.SetToolTip(Me.Button58, "Taskbar Options")
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(360, 336)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(112, 50)
        Me.Button59.TabIndex = 35
        Me.Button59.Text = "Group Policy Editor"
        Me.ToolTip1.SetToolTip(Me.Button59, "Taskbar Options")
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(360, 418)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(112, 50)
        Me.Button60.TabIndex = 51
        Me.Button60.Text = "Repair Microsoft Store"
        Me.ToolTip1.SetToolTip(Me.Button60, "Repair Microsoft Store")
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button63
        '
        Me.Button63.Location = New System.Drawing.Point(218, 420)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(112, 50)
        Me.Button63.TabIndex = 13
        Me.Button63.Text = "Lock Screen On/Off"
        Me.ToolTip1.SetToolTip(Me.Button63, "Lock Screen Status")
        Me.Button63.UseVisualStyleBackColor = True
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(78, 420)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(112, 50)
        Me.Button64.TabIndex = 36
        Me.Button64.Text = "Advanced"
        Me.ToolTip1.SetToolTip(Me.Button64, "Help with File Sharing, Printer Issues")
        Me.Button64.UseVisualStyleBackColor = True
        '
        'Button65
        '
        Me.Button65.Location = New System.Drawing.Point(219, 420)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(112, 50)
        Me.Button65.TabIndex = 37
        Me.Button65.Text = "Boot Menu Policy"
        Me.ToolTip1.SetToolTip(Me.Button65, "Change Boot Menu Policy")
        Me.Button65.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(360, 336)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(112, 50)
        Me.Button61.TabIndex = 11
        Me.Button61.Text = "Reboot to BIOS | Firmware"
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(78, 420)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(112, 50)
        Me.Button62.TabIndex = 12
        Me.Button62.Text = "Reboot to Recovery"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'ProgressBar10
        '
        Me.ProgressBar10.Location = New System.Drawing.Point(361, 126)
        Me.ProgressBar10.Name = "ProgressBar10"
        Me.ProgressBar10.Size = New System.Drawing.Size(110, 6)
        Me.ProgressBar10.TabIndex = 347
        Me.ProgressBar10.Visible = False
        '
        'ProgressBar11
        '
        Me.ProgressBar11.Location = New System.Drawing.Point(221, 126)
        Me.ProgressBar11.Name = "ProgressBar11"
        Me.ProgressBar11.Size = New System.Drawing.Size(110, 6)
        Me.ProgressBar11.TabIndex = 348
        Me.ProgressBar11.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(1971, 29)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(188, 33)
        Me.Button33.TabIndex = 38
        Me.Button33.TabStop = False
        Me.Button33.Text = "Online"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1968, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 17)
        Me.Label1.TabIndex = 39
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(2161, 79)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(37, 21)
        Me.TextBox50.TabIndex = 320
        Me.TextBox50.TabStop = False
        Me.TextBox50.Text = "1"
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Interval = 1000
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(1968, 110)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(187, 21)
        Me.TextBox2.TabIndex = 321
        Me.TextBox2.TabStop = False
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.White
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Location = New System.Drawing.Point(1968, 134)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(109, 50)
        Me.Label79.TabIndex = 322
        '
        'Timer7
        '
        Me.Timer7.Interval = 1000
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(79, 126)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(110, 6)
        Me.ProgressBar1.TabIndex = 351
        Me.ProgressBar1.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(1156, 675)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(110, 6)
        Me.ProgressBar2.TabIndex = 352
        Me.ProgressBar2.Visible = False
        '
        'Timer9
        '
        Me.Timer9.Interval = 1000
        '
        'Timer10
        '
        Me.Timer10.Interval = 1000
        '
        'Timer11
        '
        Me.Timer11.Interval = 1000
        '
        'Timer12
        '
        Me.Timer12.Interval = 1000
        '
        'Timer13
        '
        Me.Timer13.Interval = 1000
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(865, 12)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(153, 21)
        Me.TextBox3.TabIndex = 357
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = """"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(865, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(153, 21)
        Me.TextBox1.TabIndex = 356
        Me.TextBox1.TabStop = False
        '
        'Timer14
        '
        Me.Timer14.Interval = 3000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label302)
        Me.Panel1.Controls.Add(Me.Button126)
        Me.Panel1.Controls.Add(Me.Label294)
        Me.Panel1.Controls.Add(Me.Label293)
        Me.Panel1.Controls.Add(Me.Label292)
        Me.Panel1.Controls.Add(Me.Label291)
        Me.Panel1.Controls.Add(Me.Label290)
        Me.Panel1.Controls.Add(Me.Button120)
        Me.Panel1.Controls.Add(Me.Button121)
        Me.Panel1.Location = New System.Drawing.Point(865, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(153, 23)
        Me.Panel1.TabIndex = 358
        Me.Panel1.Visible = False
        '
        'Label302
        '
        Me.Label302.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label302.Location = New System.Drawing.Point(369, 230)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(250, 1)
        Me.Label302.TabIndex = 365
        '
        'Button126
        '
        Me.Button126.ForeColor = System.Drawing.Color.Black
        Me.Button126.Location = New System.Drawing.Point(415, 275)
        Me.Button126.Name = "Button126"
        Me.Button126.Size = New System.Drawing.Size(151, 33)
        Me.Button126.TabIndex = 45
        Me.Button126.Text = "Open Power Options"
        Me.Button126.UseVisualStyleBackColor = True
        '
        'Label294
        '
        Me.Label294.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label294.Location = New System.Drawing.Point(341, 99)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(1, 250)
        Me.Label294.TabIndex = 363
        '
        'Label293
        '
        Me.Label293.ForeColor = System.Drawing.Color.Black
        Me.Label293.Location = New System.Drawing.Point(375, 99)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(240, 34)
        Me.Label293.TabIndex = 362
        Me.Label293.Text = "This command will add the Ultimate Performance power plan to your device."
        '
        'Label292
        '
        Me.Label292.ForeColor = System.Drawing.Color.Black
        Me.Label292.Location = New System.Drawing.Point(35, 99)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(284, 149)
        Me.Label292.TabIndex = 361
        Me.Label292.Text = resources.GetString("Label292.Text")
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label291.ForeColor = System.Drawing.Color.Black
        Me.Label291.Location = New System.Drawing.Point(604, 35)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(15, 13)
        Me.Label291.TabIndex = 360
        Me.Label291.Text = "X"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label290.ForeColor = System.Drawing.Color.Black
        Me.Label290.Location = New System.Drawing.Point(191, 35)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(265, 16)
        Me.Label290.TabIndex = 359
        Me.Label290.Text = "Windows® Power Plan Restore Options"
        '
        'Button120
        '
        Me.Button120.ForeColor = System.Drawing.Color.Black
        Me.Button120.Location = New System.Drawing.Point(415, 154)
        Me.Button120.Name = "Button120"
        Me.Button120.Size = New System.Drawing.Size(151, 33)
        Me.Button120.TabIndex = 44
        Me.Button120.Text = "Install"
        Me.Button120.UseVisualStyleBackColor = True
        '
        'Button121
        '
        Me.Button121.ForeColor = System.Drawing.Color.Black
        Me.Button121.Location = New System.Drawing.Point(67, 275)
        Me.Button121.Name = "Button121"
        Me.Button121.Size = New System.Drawing.Size(222, 33)
        Me.Button121.TabIndex = 43
        Me.Button121.Text = "Restore Power Plans"
        Me.Button121.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.Button50)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(175, 569)
        Me.Panel2.TabIndex = 359
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 40)
        Me.Label4.TabIndex = 348
        Me.Label4.Text = "  Tools"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 40)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "  Home"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 40)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "  Settings"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 40)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "  Repairs"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(0, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(175, 40)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "  Control Panel"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label356)
        Me.Panel3.Controls.Add(Me.Button63)
        Me.Panel3.Controls.Add(Me.Button62)
        Me.Panel3.Controls.Add(Me.Button61)
        Me.Panel3.Controls.Add(Me.Button54)
        Me.Panel3.Controls.Add(Me.Button53)
        Me.Panel3.Controls.Add(Me.Button52)
        Me.Panel3.Controls.Add(Me.Button51)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Button26)
        Me.Panel3.Controls.Add(Me.Button25)
        Me.Panel3.Controls.Add(Me.Button28)
        Me.Panel3.Controls.Add(Me.Button16)
        Me.Panel3.Controls.Add(Me.Button27)
        Me.Panel3.Controls.Add(Me.Button7)
        Me.Panel3.Controls.Add(Me.Button48)
        Me.Panel3.Controls.Add(Me.Button41)
        Me.Panel3.Location = New System.Drawing.Point(181, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(550, 566)
        Me.Panel3.TabIndex = 360
        '
        'Label356
        '
        Me.Label356.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label356.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label356.ForeColor = System.Drawing.Color.Black
        Me.Label356.Location = New System.Drawing.Point(638, 84)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(158, 21)
        Me.Label356.TabIndex = 370
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(220, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 18)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Parks Tools"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Button10)
        Me.Panel4.Controls.Add(Me.Button17)
        Me.Panel4.Controls.Add(Me.Button8)
        Me.Panel4.Controls.Add(Me.Button9)
        Me.Panel4.Controls.Add(Me.Button38)
        Me.Panel4.Controls.Add(Me.Button11)
        Me.Panel4.Controls.Add(Me.Button21)
        Me.Panel4.Controls.Add(Me.Button39)
        Me.Panel4.Controls.Add(Me.Button47)
        Me.Panel4.Controls.Add(Me.Button46)
        Me.Panel4.Controls.Add(Me.Button40)
        Me.Panel4.Controls.Add(Me.Button45)
        Me.Panel4.Controls.Add(Me.Button37)
        Me.Panel4.Controls.Add(Me.Button42)
        Me.Panel4.Controls.Add(Me.Button43)
        Me.Panel4.Location = New System.Drawing.Point(245, 590)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(208, 157)
        Me.Panel4.TabIndex = 361
        Me.Panel4.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(212, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 18)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Control Panel"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Button65)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Button64)
        Me.Panel5.Controls.Add(Me.TextBox4)
        Me.Panel5.Controls.Add(Me.TextBox5)
        Me.Panel5.Controls.Add(Me.Button59)
        Me.Panel5.Controls.Add(Me.Button58)
        Me.Panel5.Controls.Add(Me.Button57)
        Me.Panel5.Controls.Add(Me.Button20)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Button14)
        Me.Panel5.Controls.Add(Me.Button12)
        Me.Panel5.Controls.Add(Me.Button22)
        Me.Panel5.Controls.Add(Me.Button23)
        Me.Panel5.Controls.Add(Me.Button19)
        Me.Panel5.Controls.Add(Me.Button44)
        Me.Panel5.Controls.Add(Me.Button29)
        Me.Panel5.Controls.Add(Me.Button15)
        Me.Panel5.Location = New System.Drawing.Point(737, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(550, 566)
        Me.Panel5.TabIndex = 362
        Me.Panel5.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(357, 500)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Label11"
        Me.Label11.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(437, 524)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(93, 21)
        Me.TextBox4.TabIndex = 38
        Me.TextBox4.TabStop = False
        Me.TextBox4.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(437, 497)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(93, 21)
        Me.TextBox5.TabIndex = 37
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = """"
        Me.TextBox5.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(236, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 18)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Settings"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ProgressBar3)
        Me.Panel6.Controls.Add(Me.Button55)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.ProgressBar1)
        Me.Panel6.Controls.Add(Me.Button30)
        Me.Panel6.Controls.Add(Me.ProgressBar11)
        Me.Panel6.Controls.Add(Me.ProgressBar10)
        Me.Panel6.Controls.Add(Me.Button32)
        Me.Panel6.Controls.Add(Me.Button106)
        Me.Panel6.Location = New System.Drawing.Point(245, 753)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(807, 249)
        Me.Panel6.TabIndex = 363
        Me.Panel6.Visible = False
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(221, 210)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(110, 6)
        Me.ProgressBar3.TabIndex = 354
        Me.ProgressBar3.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(248, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 18)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Tools"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button60)
        Me.Panel7.Controls.Add(Me.Button56)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.Button5)
        Me.Panel7.Controls.Add(Me.Button6)
        Me.Panel7.Controls.Add(Me.Button3)
        Me.Panel7.Controls.Add(Me.Button49)
        Me.Panel7.Controls.Add(Me.Button31)
        Me.Panel7.Controls.Add(Me.Button35)
        Me.Panel7.Controls.Add(Me.Button18)
        Me.Panel7.Controls.Add(Me.Button13)
        Me.Panel7.Controls.Add(Me.Button36)
        Me.Panel7.Controls.Add(Me.Button24)
        Me.Panel7.Controls.Add(Me.Button2)
        Me.Panel7.Controls.Add(Me.Button1)
        Me.Panel7.Location = New System.Drawing.Point(459, 590)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(208, 157)
        Me.Panel7.TabIndex = 364
        Me.Panel7.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(238, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 18)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Repairs"
        '
        'Timer15
        '
        Me.Timer15.Interval = 1000
        '
        'Timer16
        '
        Me.Timer16.Interval = 1000
        '
        'Timer17
        '
        Me.Timer17.Interval = 1000
        '
        'Timer18
        '
        Me.Timer18.Interval = 1000
        '
        'Timer19
        '
        Me.Timer19.Interval = 1000
        '
        'Timer20
        '
        Me.Timer20.Interval = 1000
        '
        'Timer21
        '
        Me.Timer21.Interval = 1000
        '
        'Timer22
        '
        Me.Timer22.Enabled = True
        Me.Timer22.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1314, 1061)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox50)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parks Tools"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer13 As System.Windows.Forms.Timer
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer14 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Button126 As System.Windows.Forms.Button
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents Button120 As System.Windows.Forms.Button
    Friend WithEvents Button121 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Timer15 As System.Windows.Forms.Timer
    Friend WithEvents Timer16 As System.Windows.Forms.Timer
    Friend WithEvents Timer17 As System.Windows.Forms.Timer
    Friend WithEvents Timer18 As System.Windows.Forms.Timer
    Friend WithEvents Timer19 As System.Windows.Forms.Timer
    Friend WithEvents Timer20 As System.Windows.Forms.Timer
    Friend WithEvents Timer21 As System.Windows.Forms.Timer
    Friend WithEvents Timer22 As System.Windows.Forms.Timer
End Class
