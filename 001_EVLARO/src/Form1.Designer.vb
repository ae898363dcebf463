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
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Button158 = New System.Windows.Forms.Button()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel44.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.Button13)
        Me.Panel44.Controls.Add(Me.Button12)
        Me.Panel44.Controls.Add(Me.Button11)
        Me.Panel44.Controls.Add(Me.Button10)
        Me.Panel44.Controls.Add(Me.Button9)
        Me.Panel44.Controls.Add(Me.Button8)
        Me.Panel44.Controls.Add(Me.Label15)
        Me.Panel44.Controls.Add(Me.Label14)
        Me.Panel44.Controls.Add(Me.Label13)
        Me.Panel44.Controls.Add(Me.Label12)
        Me.Panel44.Controls.Add(Me.Label11)
        Me.Panel44.Controls.Add(Me.Label10)
        Me.Panel44.Controls.Add(Me.Label9)
        Me.Panel44.Controls.Add(Me.Label8)
        Me.Panel44.Controls.Add(Me.Label7)
        Me.Panel44.Controls.Add(Me.Label6)
        Me.Panel44.Controls.Add(Me.Label5)
        Me.Panel44.Controls.Add(Me.Label4)
        Me.Panel44.Controls.Add(Me.Button6)
        Me.Panel44.Controls.Add(Me.Button5)
        Me.Panel44.Controls.Add(Me.Button4)
        Me.Panel44.Controls.Add(Me.Button3)
        Me.Panel44.Controls.Add(Me.Button2)
        Me.Panel44.Controls.Add(Me.Button1)
        Me.Panel44.Controls.Add(Me.Label3)
        Me.Panel44.Controls.Add(Me.Label2)
        Me.Panel44.Controls.Add(Me.Label1)
        Me.Panel44.Controls.Add(Me.Label269)
        Me.Panel44.Controls.Add(Me.Label268)
        Me.Panel44.Controls.Add(Me.Label345)
        Me.Panel44.Controls.Add(Me.Label344)
        Me.Panel44.Controls.Add(Me.Panel52)
        Me.Panel44.Controls.Add(Me.Panel51)
        Me.Panel44.Controls.Add(Me.Panel46)
        Me.Panel44.Controls.Add(Me.Label337)
        Me.Panel44.Controls.Add(Me.Panel50)
        Me.Panel44.Controls.Add(Me.Label336)
        Me.Panel44.Controls.Add(Me.Panel49)
        Me.Panel44.Controls.Add(Me.Label335)
        Me.Panel44.Controls.Add(Me.Panel48)
        Me.Panel44.Controls.Add(Me.Label334)
        Me.Panel44.Controls.Add(Me.Button158)
        Me.Panel44.Location = New System.Drawing.Point(37, 131)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(1258, 395)
        Me.Panel44.TabIndex = 369
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(740, 326)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 423
        Me.Button13.TabStop = False
        Me.Button13.Text = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(740, 268)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 23)
        Me.Button12.TabIndex = 422
        Me.Button12.TabStop = False
        Me.Button12.Text = "Button12"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(740, 209)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 421
        Me.Button11.TabStop = False
        Me.Button11.Text = "Button11"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(740, 151)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 420
        Me.Button10.TabStop = False
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(740, 93)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 419
        Me.Button9.TabStop = False
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(740, 35)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 418
        Me.Button8.TabStop = False
        Me.Button8.Text = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Red
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(962, 331)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 417
        Me.Label15.Text = "Label15"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Red
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(962, 273)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 13)
        Me.Label14.TabIndex = 416
        Me.Label14.Text = "Label14"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Red
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(962, 214)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 415
        Me.Label13.Text = "Label13"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Red
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(962, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 414
        Me.Label12.Text = "Label12"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Red
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(962, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 413
        Me.Label11.Text = "Label11"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Red
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(962, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 412
        Me.Label10.Text = "Label10"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Red
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(912, 331)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 411
        Me.Label9.Text = "Label9"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Red
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(912, 273)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 410
        Me.Label8.Text = "Label8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Red
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(912, 214)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 409
        Me.Label7.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Red
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(912, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 408
        Me.Label6.Text = "Label6"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Red
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(912, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 407
        Me.Label5.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Red
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(912, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 406
        Me.Label4.Text = "Label4"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(831, 326)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 405
        Me.Button6.TabStop = False
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(831, 268)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 404
        Me.Button5.TabStop = False
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(831, 209)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 403
        Me.Button4.TabStop = False
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(831, 151)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 402
        Me.Button3.TabStop = False
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(831, 93)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 401
        Me.Button2.TabStop = False
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(831, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 400
        Me.Button1.TabStop = False
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(1059, 314)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 399
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(1059, 295)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 398
        Me.Label2.Text = "0"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1059, 275)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 397
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label269.Location = New System.Drawing.Point(1059, 241)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(14, 13)
        Me.Label269.TabIndex = 397
        Me.Label269.Text = "0"
        Me.Label269.Visible = False
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label268.Location = New System.Drawing.Point(1059, 178)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(58, 13)
        Me.Label268.TabIndex = 395
        Me.Label268.Text = "Label268"
        Me.Label268.Visible = False
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label345.Location = New System.Drawing.Point(1059, 221)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(14, 13)
        Me.Label345.TabIndex = 393
        Me.Label345.Text = "0"
        Me.Label345.Visible = False
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label344.Location = New System.Drawing.Point(1059, 202)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(14, 13)
        Me.Label344.TabIndex = 392
        Me.Label344.Text = "0"
        Me.Label344.Visible = False
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.Green
        Me.Panel52.Controls.Add(Me.Label343)
        Me.Panel52.Location = New System.Drawing.Point(20, 321)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(590, 52)
        Me.Panel52.TabIndex = 391
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.BackColor = System.Drawing.Color.Green
        Me.Label343.Location = New System.Drawing.Point(271, 20)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(49, 13)
        Me.Label343.TabIndex = 385
        Me.Label343.Text = "Drive 5"
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.Green
        Me.Panel51.Controls.Add(Me.Label342)
        Me.Panel51.Location = New System.Drawing.Point(20, 263)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(590, 52)
        Me.Panel51.TabIndex = 390
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.BackColor = System.Drawing.Color.Green
        Me.Label342.Location = New System.Drawing.Point(271, 20)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(49, 13)
        Me.Label342.TabIndex = 385
        Me.Label342.Text = "Drive 4"
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.Green
        Me.Panel46.Controls.Add(Me.Label341)
        Me.Panel46.Location = New System.Drawing.Point(20, 204)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(590, 52)
        Me.Panel46.TabIndex = 389
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.BackColor = System.Drawing.Color.Green
        Me.Label341.Location = New System.Drawing.Point(271, 20)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(49, 13)
        Me.Label341.TabIndex = 385
        Me.Label341.Text = "Drive 3"
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label337.Location = New System.Drawing.Point(1059, 160)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(58, 13)
        Me.Label337.TabIndex = 3
        Me.Label337.Text = "Label337"
        Me.Label337.Visible = False
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.Green
        Me.Panel50.Controls.Add(Me.Label340)
        Me.Panel50.Location = New System.Drawing.Point(20, 146)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(590, 52)
        Me.Panel50.TabIndex = 388
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.BackColor = System.Drawing.Color.Green
        Me.Label340.Location = New System.Drawing.Point(271, 20)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(49, 13)
        Me.Label340.TabIndex = 385
        Me.Label340.Text = "Drive 2"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label336.Location = New System.Drawing.Point(1059, 144)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(58, 13)
        Me.Label336.TabIndex = 2
        Me.Label336.Text = "Label336"
        Me.Label336.Visible = False
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.Green
        Me.Panel49.Controls.Add(Me.Label339)
        Me.Panel49.Location = New System.Drawing.Point(20, 88)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(590, 52)
        Me.Panel49.TabIndex = 387
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.BackColor = System.Drawing.Color.Green
        Me.Label339.Location = New System.Drawing.Point(271, 20)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(49, 13)
        Me.Label339.TabIndex = 385
        Me.Label339.Text = "Drive 1"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label335.Location = New System.Drawing.Point(1059, 128)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(58, 13)
        Me.Label335.TabIndex = 1
        Me.Label335.Text = "Label335"
        Me.Label335.Visible = False
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.Green
        Me.Panel48.Controls.Add(Me.Label338)
        Me.Panel48.Location = New System.Drawing.Point(20, 30)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(590, 52)
        Me.Panel48.TabIndex = 386
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.BackColor = System.Drawing.Color.Green
        Me.Label338.Location = New System.Drawing.Point(271, 20)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(49, 13)
        Me.Label338.TabIndex = 4
        Me.Label338.Text = "Drive 0"
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label334.Location = New System.Drawing.Point(1059, 112)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(58, 13)
        Me.Label334.TabIndex = 0
        Me.Label334.Text = "Label334"
        Me.Label334.Visible = False
        '
        'Button158
        '
        Me.Button158.ForeColor = System.Drawing.Color.Black
        Me.Button158.Location = New System.Drawing.Point(1062, 54)
        Me.Button158.Name = "Button158"
        Me.Button158.Size = New System.Drawing.Size(74, 28)
        Me.Button158.TabIndex = 384
        Me.Button158.TabStop = False
        Me.Button158.Text = "Drive Info"
        Me.Button158.UseVisualStyleBackColor = True
        Me.Button158.Visible = False
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label333.ForeColor = System.Drawing.Color.Black
        Me.Label333.Location = New System.Drawing.Point(68, 23)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(193, 16)
        Me.Label333.TabIndex = 382
        Me.Label333.Text = "Detecting Drive(s) Health"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(37, 56)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(246, 10)
        Me.ProgressBar1.TabIndex = 396
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 1
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(320, 88)
        Me.Controls.Add(Me.Panel44)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label333)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Northwind Tech Help | Drive(s) Health"
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Label344 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label343 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label342 As System.Windows.Forms.Label
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label341 As System.Windows.Forms.Label
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label340 As System.Windows.Forms.Label
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Label339 As System.Windows.Forms.Label
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents Label334 As System.Windows.Forms.Label
    Friend WithEvents Button158 As System.Windows.Forms.Button
    Friend WithEvents Label333 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
End Class
