Partial Class Preview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Preview))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TrackBar33 = New System.Windows.Forms.TrackBar()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.TrackBar12 = New System.Windows.Forms.TrackBar()
        Me.TrackBar11 = New System.Windows.Forms.TrackBar()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.TrackBar13 = New System.Windows.Forms.TrackBar()
        Me.Groupbox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TrackBar44 = New System.Windows.Forms.TrackBar()
        Me.TrackBar14 = New System.Windows.Forms.TrackBar()
        Me.TrackBar15 = New System.Windows.Forms.TrackBar()
        Me.TrackBar23 = New System.Windows.Forms.TrackBar()
        Me.TrackBar16 = New System.Windows.Forms.TrackBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TrackBar30 = New System.Windows.Forms.TrackBar()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TrackBar10 = New System.Windows.Forms.TrackBar()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TrackBar20 = New System.Windows.Forms.TrackBar()
        Me.TrackBar21 = New System.Windows.Forms.TrackBar()
        Me.TrackBar22 = New System.Windows.Forms.TrackBar()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton56 = New System.Windows.Forms.RadioButton()
        Me.RadioButton55 = New System.Windows.Forms.RadioButton()
        Me.RadioButton54 = New System.Windows.Forms.RadioButton()
        Me.RadioButton53 = New System.Windows.Forms.RadioButton()
        Me.RadioButton52 = New System.Windows.Forms.RadioButton()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.CheckBox105 = New System.Windows.Forms.CheckBox()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TrackBar101 = New System.Windows.Forms.TrackBar()
        Me.TrackBar109 = New System.Windows.Forms.TrackBar()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox122 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TrackBar128 = New System.Windows.Forms.TrackBar()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TrackBar129 = New System.Windows.Forms.TrackBar()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TrackBar127 = New System.Windows.Forms.TrackBar()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TrackBar126 = New System.Windows.Forms.TrackBar()
        Me.TrackBar124 = New System.Windows.Forms.TrackBar()
        Me.TrackBar125 = New System.Windows.Forms.TrackBar()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.CheckBox121 = New System.Windows.Forms.CheckBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TrackBar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupbox2.SuspendLayout()
        CType(Me.TrackBar44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.TrackBar20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.TrackBar101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar109, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.TrackBar128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar129, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.TrackBar127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button1.Location = New System.Drawing.Point(312, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Preview"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button2.Location = New System.Drawing.Point(312, 245)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 130
        Me.Button2.Text = "Draw"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(12, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(256, 256)
        Me.PictureBox2.TabIndex = 131
        Me.PictureBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(527, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 135
        Me.Label8.Text = "Label8"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TrackBar6)
        Me.GroupBox1.Controls.Add(Me.TrackBar8)
        Me.GroupBox1.Controls.Add(Me.TrackBar4)
        Me.GroupBox1.Controls.Add(Me.TrackBar3)
        Me.GroupBox1.Controls.Add(Me.TrackBar33)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(1185, 274)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(383, 181)
        Me.GroupBox1.TabIndex = 154
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RGB"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(19, 139)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox1.TabIndex = 158
        Me.CheckBox1.Text = "Move All Sliders"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(287, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Blue Brightness"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Lime
        Me.Label6.Location = New System.Drawing.Point(158, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Green Brightness"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(23, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Red Brightness"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(287, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Blue Contrast"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Lime
        Me.Label3.Location = New System.Drawing.Point(159, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Green Contrast"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(23, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Red Contrast"
        '
        'TrackBar6
        '
        Me.TrackBar6.Location = New System.Drawing.Point(273, 76)
        Me.TrackBar6.Maximum = 256
        Me.TrackBar6.Minimum = -256
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar6.TabIndex = 5
        Me.TrackBar6.TickFrequency = 64
        '
        'TrackBar8
        '
        Me.TrackBar8.Location = New System.Drawing.Point(271, 24)
        Me.TrackBar8.Maximum = 100
        Me.TrackBar8.Minimum = 1
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar8.TabIndex = 4
        Me.TrackBar8.TickFrequency = 10
        Me.TrackBar8.Value = 10
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(142, 76)
        Me.TrackBar4.Maximum = 256
        Me.TrackBar4.Minimum = -256
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar4.TabIndex = 3
        Me.TrackBar4.TickFrequency = 64
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(142, 25)
        Me.TrackBar3.Maximum = 100
        Me.TrackBar3.Minimum = 1
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar3.TabIndex = 2
        Me.TrackBar3.TickFrequency = 10
        Me.TrackBar3.Value = 10
        '
        'TrackBar33
        '
        Me.TrackBar33.Location = New System.Drawing.Point(6, 76)
        Me.TrackBar33.Maximum = 256
        Me.TrackBar33.Minimum = -256
        Me.TrackBar33.Name = "TrackBar33"
        Me.TrackBar33.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar33.TabIndex = 1
        Me.TrackBar33.TickFrequency = 64
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(6, 24)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.Value = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.CheckBox8)
        Me.GroupBox3.Controls.Add(Me.TrackBar12)
        Me.GroupBox3.Controls.Add(Me.TrackBar11)
        Me.GroupBox3.Controls.Add(Me.TrackBar9)
        Me.GroupBox3.Controls.Add(Me.TrackBar13)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Location = New System.Drawing.Point(790, 87)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(383, 181)
        Me.GroupBox3.TabIndex = 155
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Topographic Lighting"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.Control
        Me.Label14.Location = New System.Drawing.Point(276, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 149
        Me.Label14.Text = "Brightness"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.Control
        Me.Label15.Location = New System.Drawing.Point(32, 153)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 13)
        Me.Label15.TabIndex = 152
        Me.Label15.Text = "Vertical Exaggeration 1 to 20 flat"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.Control
        Me.Label16.Location = New System.Drawing.Point(34, 97)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 13)
        Me.Label16.TabIndex = 151
        Me.Label16.Text = "Sun azimuth 0 to 359 deg"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label17.Location = New System.Drawing.Point(32, 49)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 13)
        Me.Label17.TabIndex = 150
        Me.Label17.Text = "Sun Elevation 0 to 90 deg"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(255, 103)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox8.TabIndex = 148
        Me.CheckBox8.Text = "Invert Landscape"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'TrackBar12
        '
        Me.TrackBar12.Location = New System.Drawing.Point(19, 14)
        Me.TrackBar12.Maximum = 90
        Me.TrackBar12.Name = "TrackBar12"
        Me.TrackBar12.Size = New System.Drawing.Size(152, 45)
        Me.TrackBar12.TabIndex = 144
        Me.TrackBar12.TickFrequency = 10
        Me.TrackBar12.Value = 5
        '
        'TrackBar11
        '
        Me.TrackBar11.Location = New System.Drawing.Point(23, 65)
        Me.TrackBar11.Maximum = 359
        Me.TrackBar11.Name = "TrackBar11"
        Me.TrackBar11.Size = New System.Drawing.Size(148, 45)
        Me.TrackBar11.TabIndex = 145
        Me.TrackBar11.TickFrequency = 20
        Me.TrackBar11.Value = 290
        '
        'TrackBar9
        '
        Me.TrackBar9.Location = New System.Drawing.Point(25, 121)
        Me.TrackBar9.Maximum = 20
        Me.TrackBar9.Minimum = 1
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(146, 45)
        Me.TrackBar9.TabIndex = 146
        Me.TrackBar9.TickFrequency = 4
        Me.TrackBar9.Value = 8
        '
        'TrackBar13
        '
        Me.TrackBar13.Location = New System.Drawing.Point(237, 14)
        Me.TrackBar13.Minimum = 1
        Me.TrackBar13.Name = "TrackBar13"
        Me.TrackBar13.Size = New System.Drawing.Size(127, 45)
        Me.TrackBar13.TabIndex = 147
        Me.TrackBar13.Value = 1
        '
        'Groupbox2
        '
        Me.Groupbox2.Controls.Add(Me.Label12)
        Me.Groupbox2.Controls.Add(Me.Label13)
        Me.Groupbox2.Controls.Add(Me.CheckBox14)
        Me.Groupbox2.Controls.Add(Me.CheckBox15)
        Me.Groupbox2.Controls.Add(Me.Label11)
        Me.Groupbox2.Controls.Add(Me.Label10)
        Me.Groupbox2.Controls.Add(Me.Label9)
        Me.Groupbox2.Controls.Add(Me.TrackBar44)
        Me.Groupbox2.Controls.Add(Me.TrackBar14)
        Me.Groupbox2.Controls.Add(Me.TrackBar15)
        Me.Groupbox2.Controls.Add(Me.TrackBar23)
        Me.Groupbox2.Controls.Add(Me.TrackBar16)
        Me.Groupbox2.ForeColor = System.Drawing.SystemColors.Control
        Me.Groupbox2.Location = New System.Drawing.Point(751, 281)
        Me.Groupbox2.Name = "Groupbox2"
        Me.Groupbox2.Size = New System.Drawing.Size(383, 181)
        Me.Groupbox2.TabIndex = 156
        Me.Groupbox2.TabStop = False
        Me.Groupbox2.Text = "HSL"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.Control
        Me.Label12.Location = New System.Drawing.Point(280, 158)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 134
        Me.Label12.Text = "0 to 239"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.Control
        Me.Label13.Location = New System.Drawing.Point(280, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 135
        Me.Label13.Text = "0 to 239"
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Location = New System.Drawing.Point(186, 130)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(56, 17)
        Me.CheckBox14.TabIndex = 143
        Me.CheckBox14.Text = "Const."
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Checked = True
        Me.CheckBox15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox15.Location = New System.Drawing.Point(186, 76)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(56, 17)
        Me.CheckBox15.TabIndex = 142
        Me.CheckBox15.Text = "Const."
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.Control
        Me.Label11.Location = New System.Drawing.Point(41, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 141
        Me.Label11.Text = "Luminence"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.Control
        Me.Label10.Location = New System.Drawing.Point(45, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 140
        Me.Label10.Text = "Saturation"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label9.Location = New System.Drawing.Point(45, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 139
        Me.Label9.Text = "Hue"
        '
        'TrackBar44
        '
        Me.TrackBar44.Location = New System.Drawing.Point(21, 16)
        Me.TrackBar44.Maximum = 239
        Me.TrackBar44.Name = "TrackBar44"
        Me.TrackBar44.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar44.TabIndex = 134
        Me.TrackBar44.TickFrequency = 10
        Me.TrackBar44.Value = 200
        '
        'TrackBar14
        '
        Me.TrackBar14.Location = New System.Drawing.Point(21, 70)
        Me.TrackBar14.Name = "TrackBar14"
        Me.TrackBar14.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar14.TabIndex = 135
        Me.TrackBar14.Value = 1
        '
        'TrackBar15
        '
        Me.TrackBar15.Location = New System.Drawing.Point(21, 130)
        Me.TrackBar15.Maximum = 239
        Me.TrackBar15.Name = "TrackBar15"
        Me.TrackBar15.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar15.TabIndex = 136
        Me.TrackBar15.TickFrequency = 10
        '
        'TrackBar23
        '
        Me.TrackBar23.Location = New System.Drawing.Point(258, 76)
        Me.TrackBar23.Maximum = 239
        Me.TrackBar23.Name = "TrackBar23"
        Me.TrackBar23.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar23.TabIndex = 137
        Me.TrackBar23.TickFrequency = 20
        Me.TrackBar23.Value = 239
        '
        'TrackBar16
        '
        Me.TrackBar16.Location = New System.Drawing.Point(258, 130)
        Me.TrackBar16.Maximum = 239
        Me.TrackBar16.Name = "TrackBar16"
        Me.TrackBar16.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar16.TabIndex = 138
        Me.TrackBar16.TickFrequency = 20
        Me.TrackBar16.Value = 100
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.TrackBar30)
        Me.GroupBox4.Controls.Add(Me.RadioButton10)
        Me.GroupBox4.Controls.Add(Me.RadioButton9)
        Me.GroupBox4.Controls.Add(Me.RadioButton8)
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Controls.Add(Me.RadioButton5)
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox4.Location = New System.Drawing.Point(425, 480)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(383, 181)
        Me.GroupBox4.TabIndex = 157
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Transfer Functions"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(301, 162)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 13)
        Me.Label18.TabIndex = 169
        Me.Label18.Text = "Parameter a"
        '
        'TrackBar30
        '
        Me.TrackBar30.Location = New System.Drawing.Point(273, 126)
        Me.TrackBar30.Maximum = 20
        Me.TrackBar30.Minimum = 1
        Me.TrackBar30.Name = "TrackBar30"
        Me.TrackBar30.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar30.TabIndex = 168
        Me.TrackBar30.Value = 1
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(156, 154)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(114, 17)
        Me.RadioButton10.TabIndex = 167
        Me.RadioButton10.Text = "Gamma log f(a) cut"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(156, 129)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton9.TabIndex = 166
        Me.RadioButton9.Text = "Gamma f(a) Boost"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(156, 102)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(78, 17)
        Me.RadioButton8.TabIndex = 165
        Me.RadioButton8.Text = "Y = Sin(aX)"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(156, 76)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton7.TabIndex = 164
        Me.RadioButton7.Text = "Gamma Cut"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(156, 48)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(114, 17)
        Me.RadioButton6.TabIndex = 163
        Me.RadioButton6.Text = "Linear Equalisation"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(17, 154)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton5.TabIndex = 162
        Me.RadioButton5.Text = "Y = a Log(X)"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(17, 129)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(125, 17)
        Me.RadioButton4.TabIndex = 161
        Me.RadioButton4.Text = "Gamma log f(a) boost"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(17, 104)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(63, 17)
        Me.RadioButton3.TabIndex = 160
        Me.RadioButton3.Text = "Y = X^2"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(17, 75)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton2.TabIndex = 159
        Me.RadioButton2.Text = "Y = X ^ 1/a"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(17, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(81, 17)
        Me.RadioButton1.TabIndex = 158
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Unchanged"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.TrackBar10)
        Me.GroupBox5.Controls.Add(Me.TrackBar5)
        Me.GroupBox5.Controls.Add(Me.TrackBar2)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox5.Location = New System.Drawing.Point(1179, 87)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(383, 181)
        Me.GroupBox5.TabIndex = 153
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Rank Order Processing"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(71, 153)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Brightness"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(46, 105)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(136, 13)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Mix Orig to Rank 0 to 100%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(46, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 13)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Radius 1 to 10 pixels"
        '
        'TrackBar10
        '
        Me.TrackBar10.Location = New System.Drawing.Point(28, 121)
        Me.TrackBar10.Maximum = 255
        Me.TrackBar10.Name = "TrackBar10"
        Me.TrackBar10.Size = New System.Drawing.Size(137, 45)
        Me.TrackBar10.TabIndex = 5
        Me.TrackBar10.TickFrequency = 10
        Me.TrackBar10.Value = 200
        '
        'TrackBar5
        '
        Me.TrackBar5.Location = New System.Drawing.Point(28, 70)
        Me.TrackBar5.Maximum = 100
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(137, 45)
        Me.TrackBar5.TabIndex = 4
        Me.TrackBar5.Value = 5
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(28, 22)
        Me.TrackBar2.Minimum = 1
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(137, 45)
        Me.TrackBar2.TabIndex = 3
        Me.TrackBar2.Value = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton13)
        Me.GroupBox6.Controls.Add(Me.RadioButton12)
        Me.GroupBox6.Controls.Add(Me.RadioButton11)
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox6.Location = New System.Drawing.Point(246, 31)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(119, 100)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Type"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RadioButton13.Location = New System.Drawing.Point(6, 66)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton13.TabIndex = 2
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Multiplicative"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RadioButton12.Location = New System.Drawing.Point(6, 43)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(63, 17)
        Me.RadioButton12.TabIndex = 1
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Additive"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Checked = True
        Me.RadioButton11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RadioButton11.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "Rank Order"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.TrackBar20)
        Me.GroupBox7.Controls.Add(Me.TrackBar21)
        Me.GroupBox7.Controls.Add(Me.TrackBar22)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox7.Location = New System.Drawing.Point(836, 37)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(383, 181)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Kernel Operators"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(38, 158)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 13)
        Me.Label25.TabIndex = 160
        Me.Label25.Text = "Rotate Kernel"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label24.Location = New System.Drawing.Point(45, 105)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 159
        Me.Label24.Text = "Brightness"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(52, 54)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 13)
        Me.Label23.TabIndex = 158
        Me.Label23.Text = "Contrast"
        '
        'TrackBar20
        '
        Me.TrackBar20.Location = New System.Drawing.Point(19, 22)
        Me.TrackBar20.Name = "TrackBar20"
        Me.TrackBar20.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar20.TabIndex = 8
        Me.TrackBar20.Value = 1
        '
        'TrackBar21
        '
        Me.TrackBar21.Location = New System.Drawing.Point(19, 73)
        Me.TrackBar21.Maximum = 2500
        Me.TrackBar21.Minimum = -2500
        Me.TrackBar21.Name = "TrackBar21"
        Me.TrackBar21.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar21.TabIndex = 9
        Me.TrackBar21.TickFrequency = 100
        '
        'TrackBar22
        '
        Me.TrackBar22.Location = New System.Drawing.Point(17, 121)
        Me.TrackBar22.Maximum = 8
        Me.TrackBar22.Minimum = 1
        Me.TrackBar22.Name = "TrackBar22"
        Me.TrackBar22.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar22.TabIndex = 10
        Me.TrackBar22.Value = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton56)
        Me.GroupBox8.Controls.Add(Me.RadioButton55)
        Me.GroupBox8.Controls.Add(Me.RadioButton54)
        Me.GroupBox8.Controls.Add(Me.RadioButton53)
        Me.GroupBox8.Controls.Add(Me.RadioButton52)
        Me.GroupBox8.Controls.Add(Me.RadioButton51)
        Me.GroupBox8.Controls.Add(Me.RadioButton50)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox8.Location = New System.Drawing.Point(129, 19)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(248, 156)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Type"
        '
        'RadioButton56
        '
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(112, 130)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton56.TabIndex = 7
        Me.RadioButton56.Text = "Gaussian Blur"
        Me.RadioButton56.UseVisualStyleBackColor = True
        '
        'RadioButton55
        '
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(9, 130)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton55.TabIndex = 6
        Me.RadioButton55.Text = "Prewitt"
        Me.RadioButton55.UseVisualStyleBackColor = True
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(9, 107)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton54.TabIndex = 5
        Me.RadioButton54.Text = "Kirsch"
        Me.RadioButton54.UseVisualStyleBackColor = True
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(9, 83)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton53.TabIndex = 4
        Me.RadioButton53.Text = "Sobel"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Checked = True
        Me.RadioButton52.Location = New System.Drawing.Point(9, 62)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(101, 17)
        Me.RadioButton52.TabIndex = 3
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Text = "User -----------------"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(9, 42)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton51.TabIndex = 2
        Me.RadioButton51.Text = "Emboss"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(9, 19)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(73, 17)
        Me.RadioButton50.TabIndex = 1
        Me.RadioButton50.Text = "Bas Relief"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.TextBox108)
        Me.GroupBox9.Controls.Add(Me.TextBox107)
        Me.GroupBox9.Controls.Add(Me.TextBox106)
        Me.GroupBox9.Controls.Add(Me.TextBox105)
        Me.GroupBox9.Controls.Add(Me.TextBox104)
        Me.GroupBox9.Controls.Add(Me.TextBox103)
        Me.GroupBox9.Controls.Add(Me.TextBox102)
        Me.GroupBox9.Controls.Add(Me.TextBox101)
        Me.GroupBox9.Controls.Add(Me.TextBox100)
        Me.GroupBox9.Controls.Add(Me.TextBox20)
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox9.Location = New System.Drawing.Point(110, 17)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(132, 100)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "User"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(31, 46)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 13)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "X"
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(100, 65)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(21, 20)
        Me.TextBox108.TabIndex = 20
        Me.TextBox108.Text = "-1"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(73, 65)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(21, 20)
        Me.TextBox107.TabIndex = 19
        Me.TextBox107.Text = "-1"
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(46, 64)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(21, 20)
        Me.TextBox106.TabIndex = 18
        Me.TextBox106.Text = "-1"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(100, 40)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(21, 20)
        Me.TextBox105.TabIndex = 17
        Me.TextBox105.Text = "-1"
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(73, 40)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(21, 20)
        Me.TextBox104.TabIndex = 16
        Me.TextBox104.Text = "9"
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(46, 39)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(21, 20)
        Me.TextBox103.TabIndex = 15
        Me.TextBox103.Text = "-1"
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(100, 15)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(21, 20)
        Me.TextBox102.TabIndex = 14
        Me.TextBox102.Text = "-1"
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(73, 15)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(21, 20)
        Me.TextBox101.TabIndex = 13
        Me.TextBox101.Text = "-1"
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(46, 15)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(21, 20)
        Me.TextBox100.TabIndex = 12
        Me.TextBox100.Text = "-1"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(6, 42)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(24, 20)
        Me.TextBox20.TabIndex = 11
        Me.TextBox20.Text = "1"
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        ChartArea6.BackColor = System.Drawing.Color.Black
        ChartArea6.BackSecondaryColor = System.Drawing.Color.White
        ChartArea6.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea6)
        Me.Chart1.Location = New System.Drawing.Point(444, 12)
        Me.Chart1.Name = "Chart1"
        Series8.BackSecondaryColor = System.Drawing.Color.White
        Series8.ChartArea = "ChartArea1"
        Series8.Color = System.Drawing.Color.Red
        Series8.Name = "Series1"
        Series9.ChartArea = "ChartArea1"
        Series9.Color = System.Drawing.Color.Lime
        Series9.Name = "Series2"
        Series10.ChartArea = "ChartArea1"
        Series10.Color = System.Drawing.Color.Blue
        Series10.Name = "Series3"
        Me.Chart1.Series.Add(Series8)
        Me.Chart1.Series.Add(Series9)
        Me.Chart1.Series.Add(Series10)
        Me.Chart1.Size = New System.Drawing.Size(301, 451)
        Me.Chart1.TabIndex = 161
        Me.Chart1.Text = "Chart1"
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox23.Location = New System.Drawing.Point(274, 178)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(73, 17)
        Me.CheckBox23.TabIndex = 163
        Me.CheckBox23.Text = "Histogram"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Checked = True
        Me.CheckBox24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox24.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox24.Location = New System.Drawing.Point(274, 201)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(128, 17)
        Me.CheckBox24.TabIndex = 164
        Me.CheckBox24.Text = "Cumulative Histogram"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label29)
        Me.GroupBox11.Controls.Add(Me.Label26)
        Me.GroupBox11.Controls.Add(Me.RadioButton16)
        Me.GroupBox11.Controls.Add(Me.RadioButton15)
        Me.GroupBox11.Controls.Add(Me.RadioButton14)
        Me.GroupBox11.Controls.Add(Me.CheckBox105)
        Me.GroupBox11.Controls.Add(Me.CheckBox101)
        Me.GroupBox11.Controls.Add(Me.Label28)
        Me.GroupBox11.Controls.Add(Me.Label27)
        Me.GroupBox11.Controls.Add(Me.TrackBar101)
        Me.GroupBox11.Controls.Add(Me.TrackBar109)
        Me.GroupBox11.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox11.Location = New System.Drawing.Point(798, 461)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(375, 181)
        Me.GroupBox11.TabIndex = 167
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Escape Time Map + Orbit Vector"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(46, 131)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 172
        Me.Label29.Text = "Low Value ="
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(46, 111)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 13)
        Me.Label26.TabIndex = 171
        Me.Label26.Text = "High Value ="
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(219, 148)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton16.TabIndex = 170
        Me.RadioButton16.Text = "Step Fn."
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Checked = True
        Me.RadioButton15.Location = New System.Drawing.Point(219, 119)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton15.TabIndex = 169
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "HSL"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(219, 91)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(103, 17)
        Me.RadioButton14.TabIndex = 168
        Me.RadioButton14.Text = "Cyclic Step Fn. *"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'CheckBox105
        '
        Me.CheckBox105.AutoSize = True
        Me.CheckBox105.Location = New System.Drawing.Point(7, 149)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox105.TabIndex = 5
        Me.CheckBox105.Text = "Orbit Vector Size "
        Me.CheckBox105.UseVisualStyleBackColor = True
        '
        'CheckBox101
        '
        Me.CheckBox101.AutoSize = True
        Me.CheckBox101.Checked = True
        Me.CheckBox101.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox101.Location = New System.Drawing.Point(6, 91)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(196, 17)
        Me.CheckBox101.TabIndex = 4
        Me.CheckBox101.Text = "Escape Time Mapping - Outside Set"
        Me.CheckBox101.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(202, 57)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(163, 13)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Colour Cyc. Frequency 1 to 256 *"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 57)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(169, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Number of  Iteration Steps 100 - 1 "
        '
        'TrackBar101
        '
        Me.TrackBar101.Location = New System.Drawing.Point(198, 20)
        Me.TrackBar101.Maximum = 256
        Me.TrackBar101.Minimum = 1
        Me.TrackBar101.Name = "TrackBar101"
        Me.TrackBar101.Size = New System.Drawing.Size(167, 45)
        Me.TrackBar101.TabIndex = 1
        Me.TrackBar101.TickFrequency = 10
        Me.TrackBar101.Value = 1
        '
        'TrackBar109
        '
        Me.TrackBar109.Location = New System.Drawing.Point(6, 20)
        Me.TrackBar109.Maximum = 100
        Me.TrackBar109.Minimum = 1
        Me.TrackBar109.Name = "TrackBar109"
        Me.TrackBar109.Size = New System.Drawing.Size(190, 45)
        Me.TrackBar109.TabIndex = 0
        Me.TrackBar109.TickFrequency = 10
        Me.TrackBar109.Value = 1
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox122)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.TrackBar128)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.TrackBar129)
        Me.GroupBox10.Controls.Add(Me.GroupBox12)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.TrackBar127)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Controls.Add(Me.TrackBar126)
        Me.GroupBox10.Controls.Add(Me.TrackBar124)
        Me.GroupBox10.Controls.Add(Me.TrackBar125)
        Me.GroupBox10.ForeColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Location = New System.Drawing.Point(12, 278)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(375, 185)
        Me.GroupBox10.TabIndex = 173
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Musical Sequence Analysis"
        '
        'CheckBox122
        '
        Me.CheckBox122.AutoSize = True
        Me.CheckBox122.Location = New System.Drawing.Point(15, 163)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.Size = New System.Drawing.Size(147, 17)
        Me.CheckBox122.TabIndex = 4
        Me.CheckBox122.Text = "Allow Note Seq. Variance"
        Me.CheckBox122.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(263, 161)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(97, 13)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "Background Image"
        '
        'TrackBar128
        '
        Me.TrackBar128.Location = New System.Drawing.Point(264, 131)
        Me.TrackBar128.Maximum = 5
        Me.TrackBar128.Name = "TrackBar128"
        Me.TrackBar128.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar128.TabIndex = 11
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(263, 104)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 30)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "Smooth Image 1X to 10X"
        '
        'TrackBar129
        '
        Me.TrackBar129.Location = New System.Drawing.Point(262, 73)
        Me.TrackBar129.Minimum = 1
        Me.TrackBar129.Name = "TrackBar129"
        Me.TrackBar129.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar129.TabIndex = 9
        Me.TrackBar129.Value = 1
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton33)
        Me.GroupBox12.Controls.Add(Me.RadioButton31)
        Me.GroupBox12.Controls.Add(Me.RadioButton32)
        Me.GroupBox12.Controls.Add(Me.RadioButton30)
        Me.GroupBox12.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox12.Location = New System.Drawing.Point(138, 11)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(115, 150)
        Me.GroupBox12.TabIndex = 8
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Mode"
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(13, 125)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(70, 17)
        Me.RadioButton33.TabIndex = 3
        Me.RadioButton33.Text = "Find Seq."
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.Location = New System.Drawing.Point(13, 87)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(96, 31)
        Me.RadioButton31.TabIndex = 2
        Me.RadioButton31.Text = "Max No. Note Repeats"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.Location = New System.Drawing.Point(13, 48)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(96, 39)
        Me.RadioButton32.TabIndex = 1
        Me.RadioButton32.Text = "No. Repeated Notes"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.Checked = True
        Me.RadioButton30.Location = New System.Drawing.Point(13, 17)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(96, 32)
        Me.RadioButton30.TabIndex = 0
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Text = "No. Different Notes in Seq."
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(263, 43)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(105, 26)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "Number of Notes Sampled 1 - 100"
        '
        'TrackBar127
        '
        Me.TrackBar127.Location = New System.Drawing.Point(262, 12)
        Me.TrackBar127.Maximum = 100
        Me.TrackBar127.Minimum = 1
        Me.TrackBar127.Name = "TrackBar127"
        Me.TrackBar127.Size = New System.Drawing.Size(105, 45)
        Me.TrackBar127.TabIndex = 6
        Me.TrackBar127.TickFrequency = 10
        Me.TrackBar127.Value = 10
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(39, 145)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 13)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "Blue Contrast"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Lime
        Me.Label31.Location = New System.Drawing.Point(39, 97)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(78, 13)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "Green Contrast"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(39, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(69, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Red Contrast"
        '
        'TrackBar126
        '
        Me.TrackBar126.Location = New System.Drawing.Point(6, 115)
        Me.TrackBar126.Name = "TrackBar126"
        Me.TrackBar126.Size = New System.Drawing.Size(126, 45)
        Me.TrackBar126.TabIndex = 2
        Me.TrackBar126.Value = 2
        '
        'TrackBar124
        '
        Me.TrackBar124.Location = New System.Drawing.Point(6, 66)
        Me.TrackBar124.Name = "TrackBar124"
        Me.TrackBar124.Size = New System.Drawing.Size(126, 45)
        Me.TrackBar124.TabIndex = 1
        Me.TrackBar124.Value = 2
        '
        'TrackBar125
        '
        Me.TrackBar125.Location = New System.Drawing.Point(6, 19)
        Me.TrackBar125.Name = "TrackBar125"
        Me.TrackBar125.Size = New System.Drawing.Size(126, 45)
        Me.TrackBar125.TabIndex = 0
        Me.TrackBar125.Value = 2
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(425, 12)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 451)
        Me.PictureBox3.TabIndex = 175
        Me.PictureBox3.TabStop = False
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(408, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(11, 460)
        Me.Label37.TabIndex = 176
        Me.Label37.Text = "0 1 2 3  4  5  6  7  8  9  0  1  2  3  4  5  6  7"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(397, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 197)
        Me.Label1.TabIndex = 177
        Me.Label1.Text = "1  1  1  1  1  1  1  1"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label38)
        Me.GroupBox13.Controls.Add(Me.Label133)
        Me.GroupBox13.Controls.Add(Me.Label139)
        Me.GroupBox13.Controls.Add(Me.CheckBox121)
        Me.GroupBox13.Controls.Add(Me.Label140)
        Me.GroupBox13.Controls.Add(Me.Label144)
        Me.GroupBox13.Controls.Add(Me.Label143)
        Me.GroupBox13.Controls.Add(Me.Label142)
        Me.GroupBox13.Controls.Add(Me.Label141)
        Me.GroupBox13.Controls.Add(Me.Label136)
        Me.GroupBox13.Controls.Add(Me.TextBox3)
        Me.GroupBox13.Controls.Add(Me.Button3)
        Me.GroupBox13.Controls.Add(Me.Button104)
        Me.GroupBox13.Controls.Add(Me.Label36)
        Me.GroupBox13.Controls.Add(Me.TrackBar7)
        Me.GroupBox13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox13.Location = New System.Drawing.Point(12, 59)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(375, 181)
        Me.GroupBox13.TabIndex = 14
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Compose Sequence"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(105, 22)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 182
        Me.Label38.Text = "0"
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(257, 87)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(48, 13)
        Me.Label133.TabIndex = 178
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(257, 103)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(0, 13)
        Me.Label139.TabIndex = 179
        '
        'CheckBox121
        '
        Me.CheckBox121.Location = New System.Drawing.Point(271, 130)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.Size = New System.Drawing.Size(98, 45)
        Me.CheckBox121.TabIndex = 178
        Me.CheckBox121.Text = "Play Whole Seq. Automatically"
        Me.CheckBox121.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label140.Location = New System.Drawing.Point(80, 154)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(154, 13)
        Me.Label140.TabIndex = 181
        Me.Label140.Text = "Input Seq. No. Set 0  to cancel"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label144.Location = New System.Drawing.Point(105, 133)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(70, 13)
        Me.Label144.TabIndex = 180
        Me.Label144.Text = "Pixel Y Coord"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label143.Location = New System.Drawing.Point(104, 118)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(70, 13)
        Me.Label143.TabIndex = 178
        Me.Label143.Text = "Pixel X Coord"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label142.Location = New System.Drawing.Point(104, 103)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(147, 13)
        Me.Label142.TabIndex = 179
        Me.Label142.Text = "Start Position in Sequence  = "
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label141.Location = New System.Drawing.Point(104, 87)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(125, 13)
        Me.Label141.TabIndex = 178
        Me.Label141.Text = "Unique Sequence No. = "
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label136.Location = New System.Drawing.Point(103, 60)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(155, 13)
        Me.Label136.TabIndex = 5
        Me.Label136.Text = "Number of Sequences Found ="
        '
        'TextBox3
        '
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBox3.Location = New System.Drawing.Point(13, 151)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(57, 20)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Text = "0"
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button3.Location = New System.Drawing.Point(13, 94)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(81, 44)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Load Next Sequence"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button104
        '
        Me.Button104.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button104.Location = New System.Drawing.Point(13, 51)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(81, 37)
        Me.Button104.TabIndex = 2
        Me.Button104.Text = "Find Nmber of Sequences"
        Me.Button104.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(136, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(122, 27)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Select Number of Identical Intervals 2 - 15"
        '
        'TrackBar7
        '
        Me.TrackBar7.Location = New System.Drawing.Point(3, 16)
        Me.TrackBar7.Maximum = 15
        Me.TrackBar7.Minimum = 2
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar7.TabIndex = 0
        Me.TrackBar7.Value = 2
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(17, 48)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(78, 17)
        Me.RadioButton17.TabIndex = 170
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "Y = 256 - X"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'Preview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(750, 469)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.CheckBox24)
        Me.Controls.Add(Me.CheckBox23)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Groupbox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button2)
        Me.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Preview"
        Me.Text = "Preview"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TrackBar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupbox2.ResumeLayout(False)
        Me.Groupbox2.PerformLayout()
        CType(Me.TrackBar44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.TrackBar20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.TrackBar101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar109, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.TrackBar128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar129, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.TrackBar127, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar126, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar125, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
