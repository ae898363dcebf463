<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(133, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(343, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to Brightline Helpdesk Setup"
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(481, 419)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(142, 35)
        Me.Button12.TabIndex = 1
        Me.Button12.Text = "Next"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(58, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(493, 38)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Brightline Helpdesk is a free utility to help keep your device up to date, an" & _
    "d you informed."
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(333, 419)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(142, 35)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Back"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(609, 380)
        Me.Panel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(58, 221)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(493, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Lets get started, Click Next..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.CheckBox2)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(1304, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(609, 380)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(335, 225)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(41, 17)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "No"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(230, 225)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(45, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Yes"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(249, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Warranty Info"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(57, 135)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(493, 38)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Did you purchase your device from Brightline Systems?"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(159, 534)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(123, 18)
        Me.TextBox2.TabIndex = 211
        Me.TextBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(248, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Warranty Info"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(313, 142)
        Me.DateTimePicker1.MinDate = New Date(2000, 6, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(239, 22)
        Me.DateTimePicker1.TabIndex = 20
        Me.DateTimePicker1.Value = New Date(2000, 6, 1, 0, 0, 0, 0)
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(55, 147)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(252, 14)
        Me.Label48.TabIndex = 203
        Me.Label48.Text = "What date does your warranty expire?"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(237, 239)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(132, 18)
        Me.CheckBox6.TabIndex = 22
        Me.CheckBox6.Text = "30 Day Warranty"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(237, 268)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(127, 18)
        Me.CheckBox5.TabIndex = 23
        Me.CheckBox5.Text = "1 Year Warranty"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(237, 297)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(127, 18)
        Me.CheckBox3.TabIndex = 24
        Me.CheckBox3.Text = "3 Year Warranty"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(237, 208)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(63, 18)
        Me.CheckBox4.TabIndex = 21
        Me.CheckBox4.Text = "Today"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.CheckBox4)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Controls.Add(Me.CheckBox5)
        Me.Panel3.Controls.Add(Me.CheckBox6)
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.DateTimePicker1)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(1919, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(609, 380)
        Me.Panel3.TabIndex = 5
        Me.Panel3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label203)
        Me.Panel4.Controls.Add(Me.Label202)
        Me.Panel4.Controls.Add(Me.Label201)
        Me.Panel4.Controls.Add(Me.Label200)
        Me.Panel4.Controls.Add(Me.Label197)
        Me.Panel4.Controls.Add(Me.Label191)
        Me.Panel4.Controls.Add(Me.Button52)
        Me.Panel4.Controls.Add(Me.Label196)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(2534, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(609, 380)
        Me.Panel4.TabIndex = 6
        Me.Panel4.Visible = False
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.Color.Black
        Me.Label203.Location = New System.Drawing.Point(79, 308)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(448, 14)
        Me.Label203.TabIndex = 312
        Me.Label203.Text = "Sometimes the WiFi Password / Network Key is printed on your router"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.ForeColor = System.Drawing.Color.Black
        Me.Label202.Location = New System.Drawing.Point(121, 265)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(322, 14)
        Me.Label202.TabIndex = 311
        Me.Label202.Text = "Step 5: Type in your WiFi password / Network Key"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.Color.Black
        Me.Label201.Location = New System.Drawing.Point(121, 234)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(141, 14)
        Me.Label201.TabIndex = 310
        Me.Label201.Text = "Step 4: Click Connect"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.Black
        Me.Label200.Location = New System.Drawing.Point(121, 203)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(228, 14)
        Me.Label200.TabIndex = 309
        Me.Label200.Text = "Step 3: Click Connect automatically"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.Black
        Me.Label197.Location = New System.Drawing.Point(121, 172)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(186, 14)
        Me.Label197.TabIndex = 308
        Me.Label197.Text = "Step 2: Click your WiFi name"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.Black
        Me.Label191.Location = New System.Drawing.Point(121, 141)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(209, 14)
        Me.Label191.TabIndex = 307
        Me.Label191.Text = "Step 1: Open Windows WiFi List"
        '
        'Button52
        '
        Me.Button52.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.ForeColor = System.Drawing.Color.Black
        Me.Button52.Location = New System.Drawing.Point(357, 131)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(129, 35)
        Me.Button52.TabIndex = 25
        Me.Button52.Text = "Open WiFi List"
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.Black
        Me.Label196.Location = New System.Drawing.Point(177, 77)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(252, 14)
        Me.Label196.TabIndex = 305
        Me.Label196.Text = "How to conect your device to your WiFi"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(261, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 18)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "WiFi Setup"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(159, 563)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(123, 18)
        Me.TextBox1.TabIndex = 213
        Me.TextBox1.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(159, 592)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(123, 18)
        Me.TextBox3.TabIndex = 214
        Me.TextBox3.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Button53)
        Me.Panel5.Controls.Add(Me.Button54)
        Me.Panel5.Controls.Add(Me.Button55)
        Me.Panel5.Controls.Add(Me.Button56)
        Me.Panel5.Controls.Add(Me.Button57)
        Me.Panel5.Controls.Add(Me.Button58)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(3149, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(609, 380)
        Me.Panel5.TabIndex = 8
        Me.Panel5.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(76, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(457, 91)
        Me.Label7.TabIndex = 280
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Button53
        '
        Me.Button53.ForeColor = System.Drawing.Color.Black
        Me.Button53.Location = New System.Drawing.Point(381, 280)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(142, 35)
        Me.Button53.TabIndex = 31
        Me.Button53.Text = "Dell®"
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.ForeColor = System.Drawing.Color.Black
        Me.Button54.Location = New System.Drawing.Point(233, 280)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(142, 35)
        Me.Button54.TabIndex = 30
        Me.Button54.Text = "Kodak®"
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.ForeColor = System.Drawing.Color.Black
        Me.Button55.Location = New System.Drawing.Point(85, 280)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(142, 35)
        Me.Button55.TabIndex = 29
        Me.Button55.Text = "Canon®"
        Me.Button55.UseVisualStyleBackColor = True
        '
        'Button56
        '
        Me.Button56.ForeColor = System.Drawing.Color.Black
        Me.Button56.Location = New System.Drawing.Point(381, 203)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(142, 35)
        Me.Button56.TabIndex = 28
        Me.Button56.Text = "Brother®"
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.ForeColor = System.Drawing.Color.Black
        Me.Button57.Location = New System.Drawing.Point(233, 203)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(142, 35)
        Me.Button57.TabIndex = 27
        Me.Button57.Text = "Epson®"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.ForeColor = System.Drawing.Color.Black
        Me.Button58.Location = New System.Drawing.Point(85, 203)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(142, 35)
        Me.Button58.TabIndex = 26
        Me.Button58.Text = "HP®"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(180, 31)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(248, 18)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Need help installing your printer?"
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(159, 622)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 18)
        Me.Label9.TabIndex = 202
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(159, 650)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 18)
        Me.Label10.TabIndex = 216
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.Label226)
        Me.Panel6.Controls.Add(Me.Button73)
        Me.Panel6.Controls.Add(Me.Button71)
        Me.Panel6.Controls.Add(Me.Button70)
        Me.Panel6.Controls.Add(Me.Button69)
        Me.Panel6.Controls.Add(Me.Button68)
        Me.Panel6.Controls.Add(Me.Button67)
        Me.Panel6.Controls.Add(Me.Button66)
        Me.Panel6.Controls.Add(Me.TextBox35)
        Me.Panel6.Controls.Add(Me.Label225)
        Me.Panel6.Controls.Add(Me.Label224)
        Me.Panel6.Controls.Add(Me.TextBox34)
        Me.Panel6.Controls.Add(Me.Label204)
        Me.Panel6.Controls.Add(Me.TextBox33)
        Me.Panel6.Controls.Add(Me.Button65)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Location = New System.Drawing.Point(689, 12)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(609, 380)
        Me.Panel6.TabIndex = 1
        Me.Panel6.Visible = False
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.ForeColor = System.Drawing.Color.Black
        Me.Label226.Location = New System.Drawing.Point(207, 70)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(195, 13)
        Me.Label226.TabIndex = 304
        Me.Label226.Text = "All Changes Saves Automatically"
        '
        'Button73
        '
        Me.Button73.ForeColor = System.Drawing.Color.Black
        Me.Button73.Location = New System.Drawing.Point(491, 261)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(79, 23)
        Me.Button73.TabIndex = 10
        Me.Button73.Text = "Browse"
        Me.Button73.UseVisualStyleBackColor = True
        '
        'Button71
        '
        Me.Button71.ForeColor = System.Drawing.Color.Black
        Me.Button71.Location = New System.Drawing.Point(491, 194)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(79, 23)
        Me.Button71.TabIndex = 7
        Me.Button71.Text = "Browse"
        Me.Button71.UseVisualStyleBackColor = True
        '
        'Button70
        '
        Me.Button70.ForeColor = System.Drawing.Color.Black
        Me.Button70.Location = New System.Drawing.Point(491, 127)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(79, 23)
        Me.Button70.TabIndex = 4
        Me.Button70.Text = "Browse"
        Me.Button70.UseVisualStyleBackColor = True
        '
        'Button69
        '
        Me.Button69.ForeColor = System.Drawing.Color.Black
        Me.Button69.Location = New System.Drawing.Point(461, 261)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(25, 23)
        Me.Button69.TabIndex = 9
        Me.Button69.Text = "X"
        Me.Button69.UseVisualStyleBackColor = True
        '
        'Button68
        '
        Me.Button68.ForeColor = System.Drawing.Color.Black
        Me.Button68.Location = New System.Drawing.Point(461, 194)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(25, 23)
        Me.Button68.TabIndex = 6
        Me.Button68.Text = "X"
        Me.Button68.UseVisualStyleBackColor = True
        '
        'Button67
        '
        Me.Button67.ForeColor = System.Drawing.Color.Black
        Me.Button67.Location = New System.Drawing.Point(461, 127)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(25, 23)
        Me.Button67.TabIndex = 3
        Me.Button67.Text = "X"
        Me.Button67.UseVisualStyleBackColor = True
        '
        'Button66
        '
        Me.Button66.ForeColor = System.Drawing.Color.Black
        Me.Button66.Location = New System.Drawing.Point(189, 323)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(142, 35)
        Me.Button66.TabIndex = 12
        Me.Button66.Text = "Scans for Apps"
        Me.Button66.UseVisualStyleBackColor = True
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(41, 262)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(414, 21)
        Me.TextBox35.TabIndex = 8
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.ForeColor = System.Drawing.Color.Black
        Me.Label225.Location = New System.Drawing.Point(38, 246)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(105, 13)
        Me.Label225.TabIndex = 295
        Me.Label225.Text = "Security Location"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.ForeColor = System.Drawing.Color.Black
        Me.Label224.Location = New System.Drawing.Point(38, 179)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(155, 13)
        Me.Label224.TabIndex = 294
        Me.Label224.Text = "Disk Defragment Location"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(41, 195)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(414, 21)
        Me.TextBox34.TabIndex = 5
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.ForeColor = System.Drawing.Color.Black
        Me.Label204.Location = New System.Drawing.Point(38, 112)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(119, 13)
        Me.Label204.TabIndex = 292
        Me.Label204.Text = "Disk Utility Location"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(41, 128)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(414, 21)
        Me.TextBox33.TabIndex = 2
        '
        'Button65
        '
        Me.Button65.ForeColor = System.Drawing.Color.Black
        Me.Button65.Location = New System.Drawing.Point(41, 323)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(142, 35)
        Me.Button65.TabIndex = 11
        Me.Button65.Text = "Set Defaults"
        Me.Button65.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(216, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(174, 18)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "System Upkeep Setup"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(217, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(174, 18)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "System Upkeep Setup"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(153, 139)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(301, 16)
        Me.Label17.TabIndex = 292
        Me.Label17.Text = "Great News, System Upkeep is Ready to Go!"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Location = New System.Drawing.Point(689, 398)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(609, 380)
        Me.Panel7.TabIndex = 2
        Me.Panel7.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(58, 210)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(493, 23)
        Me.Label12.TabIndex = 293
        Me.Label12.Text = "Click Next..."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.Label13)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.Label16)
        Me.Panel8.Location = New System.Drawing.Point(1304, 398)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(609, 380)
        Me.Panel8.TabIndex = 4
        Me.Panel8.Visible = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(58, 210)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(493, 23)
        Me.Label13.TabIndex = 293
        Me.Label13.Text = "Click Next..."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(138, 139)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(332, 16)
        Me.Label14.TabIndex = 292
        Me.Label14.Text = "Great News, Your Warranty Info has been saved!"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(249, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 18)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Warranty Info"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Controls.Add(Me.Label20)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Location = New System.Drawing.Point(2534, 398)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(609, 380)
        Me.Panel9.TabIndex = 7
        Me.Panel9.Visible = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(58, 210)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(493, 23)
        Me.Label19.TabIndex = 293
        Me.Label19.Text = "Click Next..."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(186, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(236, 16)
        Me.Label20.TabIndex = 292
        Me.Label20.Text = "Great News, Your Device is Online!"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(261, 66)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 18)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "WiFi Setup"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 536)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(141, 13)
        Me.Label22.TabIndex = 221
        Me.Label22.Text = "IXRORIOConfig.ini Location:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(62, 565)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(91, 13)
        Me.Label23.TabIndex = 222
        Me.Label23.Text = "Device Online:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 594)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(143, 13)
        Me.Label24.TabIndex = 223
        Me.Label24.Text = "Windows Build Number:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(58, 623)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 13)
        Me.Label25.TabIndex = 224
        Me.Label25.Text = "Warranty Date:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(34, 652)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(119, 13)
        Me.Label26.TabIndex = 225
        Me.Label26.Text = "Warranty Date Diff:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(0, -1)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(635, 407)
        Me.Label27.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label28.Location = New System.Drawing.Point(0, 406)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(636, 1)
        Me.Label28.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(22, 507)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(131, 13)
        Me.Label30.TabIndex = 227
        Me.Label30.Text = "IXRORIOData.ini Location:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(159, 505)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(123, 18)
        Me.TextBox4.TabIndex = 226
        Me.TextBox4.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(159, 679)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(123, 18)
        Me.TextBox5.TabIndex = 228
        Me.TextBox5.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(77, 681)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(76, 13)
        Me.Label29.TabIndex = 229
        Me.Label29.Text = "Windows11:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(62, 710)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, 13)
        Me.Label31.TabIndex = 231
        Me.Label31.Text = "AppData Path:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(159, 708)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(123, 18)
        Me.TextBox6.TabIndex = 230
        Me.TextBox6.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(333, 507)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(142, 35)
        Me.Button2.TabIndex = 232
        Me.Button2.Text = "Online/Offline"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(159, 737)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(123, 18)
        Me.TextBox7.TabIndex = 233
        Me.TextBox7.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(92, 739)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 13)
        Me.Label32.TabIndex = 234
        Me.Label32.Text = "AutoRun:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(159, 761)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(123, 18)
        Me.TextBox8.TabIndex = 236
        Me.TextBox8.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 765)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(148, 13)
        Me.Label33.TabIndex = 237
        Me.Label33.Text = "AutoRunWOW6432Node:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 1000
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Controls.Add(Me.Button3)
        Me.Panel10.Controls.Add(Me.Label34)
        Me.Panel10.Controls.Add(Me.Label35)
        Me.Panel10.Controls.Add(Me.Label36)
        Me.Panel10.Location = New System.Drawing.Point(3149, 398)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(609, 380)
        Me.Panel10.TabIndex = 239
        Me.Panel10.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(233, 204)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(142, 35)
        Me.Button3.TabIndex = 294
        Me.Button3.Text = "Enable"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(59, 291)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(493, 23)
        Me.Label34.TabIndex = 293
        Me.Label34.Text = "Your Done, Click Finish..."
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(180, 140)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(249, 16)
        Me.Label35.TabIndex = 292
        Me.Label35.Text = "Would you like to enable Dark Mode?"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(261, 66)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(89, 18)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Dark Mode"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.White
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Location = New System.Drawing.Point(159, 787)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(123, 18)
        Me.Label79.TabIndex = 240
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(77, 788)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(74, 13)
        Me.Label37.TabIndex = 241
        Me.Label37.Text = "Dark Mode:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(77, 813)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 13)
        Me.Label38.TabIndex = 243
        Me.Label38.Text = "Bypass:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(159, 812)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(123, 18)
        Me.Label39.TabIndex = 242
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(3844, 916)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Label27)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brightline Helpdesk"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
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
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label

End Class
