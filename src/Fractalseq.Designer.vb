Partial Class Fractalseq
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.TextBox120 = New System.Windows.Forms.TextBox()
        Me.TextBox140 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.TextBox121 = New System.Windows.Forms.TextBox()
        Me.TextBox141 = New System.Windows.Forms.TextBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.TextBox122 = New System.Windows.Forms.TextBox()
        Me.TextBox142 = New System.Windows.Forms.TextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.TextBox143 = New System.Windows.Forms.TextBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.TextBox124 = New System.Windows.Forms.TextBox()
        Me.TextBox144 = New System.Windows.Forms.TextBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TextBox125 = New System.Windows.Forms.TextBox()
        Me.TextBox145 = New System.Windows.Forms.TextBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.TextBox126 = New System.Windows.Forms.TextBox()
        Me.TextBox146 = New System.Windows.Forms.TextBox()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox127 = New System.Windows.Forms.TextBox()
        Me.TextBox147 = New System.Windows.Forms.TextBox()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.TextBox128 = New System.Windows.Forms.TextBox()
        Me.TextBox148 = New System.Windows.Forms.TextBox()
        Me.TextBox109 = New System.Windows.Forms.TextBox()
        Me.TextBox129 = New System.Windows.Forms.TextBox()
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.TextBox110 = New System.Windows.Forms.TextBox()
        Me.TextBox130 = New System.Windows.Forms.TextBox()
        Me.TextBox150 = New System.Windows.Forms.TextBox()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.TextBox131 = New System.Windows.Forms.TextBox()
        Me.TextBox151 = New System.Windows.Forms.TextBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.TextBox132 = New System.Windows.Forms.TextBox()
        Me.TextBox152 = New System.Windows.Forms.TextBox()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.TextBox133 = New System.Windows.Forms.TextBox()
        Me.TextBox153 = New System.Windows.Forms.TextBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.TextBox134 = New System.Windows.Forms.TextBox()
        Me.TextBox154 = New System.Windows.Forms.TextBox()
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.TextBox135 = New System.Windows.Forms.TextBox()
        Me.TextBox155 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.CheckBox68 = New System.Windows.Forms.CheckBox()
        Me.CheckBox69 = New System.Windows.Forms.CheckBox()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox71 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.TextBox100)
        Me.GroupBox6.Controls.Add(Me.TextBox101)
        Me.GroupBox6.Controls.Add(Me.TextBox102)
        Me.GroupBox6.Controls.Add(Me.TextBox103)
        Me.GroupBox6.Controls.Add(Me.TextBox104)
        Me.GroupBox6.Controls.Add(Me.TextBox105)
        Me.GroupBox6.Controls.Add(Me.TextBox106)
        Me.GroupBox6.Controls.Add(Me.TextBox107)
        Me.GroupBox6.Controls.Add(Me.TextBox108)
        Me.GroupBox6.Controls.Add(Me.TextBox109)
        Me.GroupBox6.Controls.Add(Me.TextBox110)
        Me.GroupBox6.Controls.Add(Me.TextBox111)
        Me.GroupBox6.Controls.Add(Me.TextBox112)
        Me.GroupBox6.Controls.Add(Me.TextBox113)
        Me.GroupBox6.Controls.Add(Me.TextBox114)
        Me.GroupBox6.Controls.Add(Me.TextBox115)
        Me.GroupBox6.Controls.Add(Me.TextBox120)
        Me.GroupBox6.Controls.Add(Me.TextBox121)
        Me.GroupBox6.Controls.Add(Me.TextBox122)
        Me.GroupBox6.Controls.Add(Me.TextBox123)
        Me.GroupBox6.Controls.Add(Me.TextBox124)
        Me.GroupBox6.Controls.Add(Me.TextBox125)
        Me.GroupBox6.Controls.Add(Me.TextBox126)
        Me.GroupBox6.Controls.Add(Me.TextBox127)
        Me.GroupBox6.Controls.Add(Me.TextBox128)
        Me.GroupBox6.Controls.Add(Me.TextBox129)
        Me.GroupBox6.Controls.Add(Me.TextBox130)
        Me.GroupBox6.Controls.Add(Me.TextBox131)
        Me.GroupBox6.Controls.Add(Me.TextBox132)
        Me.GroupBox6.Controls.Add(Me.TextBox133)
        Me.GroupBox6.Controls.Add(Me.TextBox134)
        Me.GroupBox6.Controls.Add(Me.TextBox135)
        Me.GroupBox6.Controls.Add(Me.TextBox140)
        Me.GroupBox6.Controls.Add(Me.TextBox141)
        Me.GroupBox6.Controls.Add(Me.TextBox142)
        Me.GroupBox6.Controls.Add(Me.TextBox143)
        Me.GroupBox6.Controls.Add(Me.TextBox144)
        Me.GroupBox6.Controls.Add(Me.TextBox145)
        Me.GroupBox6.Controls.Add(Me.TextBox146)
        Me.GroupBox6.Controls.Add(Me.TextBox147)
        Me.GroupBox6.Controls.Add(Me.TextBox148)
        Me.GroupBox6.Controls.Add(Me.TextBox149)
        Me.GroupBox6.Controls.Add(Me.TextBox150)
        Me.GroupBox6.Controls.Add(Me.TextBox151)
        Me.GroupBox6.Controls.Add(Me.TextBox152)
        Me.GroupBox6.Controls.Add(Me.TextBox153)
        Me.GroupBox6.Controls.Add(Me.TextBox154)
        Me.GroupBox6.Controls.Add(Me.TextBox155)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(776, 104)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Sequence"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Note"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Duration (s)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Gap (s)"
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(80, 19)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(40, 20)
        Me.TextBox100.TabIndex = 1
        Me.TextBox100.Text = "60"
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(123, 19)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(40, 20)
        Me.TextBox101.TabIndex = 2
        Me.TextBox101.Text = "60"
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(166, 19)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(40, 20)
        Me.TextBox102.TabIndex = 3
        Me.TextBox102.Text = "60"
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(209, 19)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(40, 20)
        Me.TextBox103.TabIndex = 4
        Me.TextBox103.Text = "60"
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(252, 19)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(40, 20)
        Me.TextBox104.TabIndex = 5
        Me.TextBox104.Text = "60"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(295, 19)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(40, 20)
        Me.TextBox105.TabIndex = 6
        Me.TextBox105.Text = "60"
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(338, 19)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(40, 20)
        Me.TextBox106.TabIndex = 7
        Me.TextBox106.Text = "60"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(381, 19)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(40, 20)
        Me.TextBox107.TabIndex = 8
        Me.TextBox107.Text = "60"
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(424, 19)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(40, 20)
        Me.TextBox108.TabIndex = 9
        Me.TextBox108.Text = "60"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(467, 19)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(40, 20)
        Me.TextBox109.TabIndex = 10
        Me.TextBox109.Text = "60"
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(510, 19)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(40, 20)
        Me.TextBox110.TabIndex = 11
        Me.TextBox110.Text = "60"
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(553, 19)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(40, 20)
        Me.TextBox111.TabIndex = 12
        Me.TextBox111.Text = "60"
        '
        'TextBox112
        '
        Me.TextBox112.Location = New System.Drawing.Point(596, 19)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(40, 20)
        Me.TextBox112.TabIndex = 13
        Me.TextBox112.Text = "60"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(639, 19)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(40, 20)
        Me.TextBox113.TabIndex = 14
        Me.TextBox113.Text = "60"
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(682, 19)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(40, 20)
        Me.TextBox114.TabIndex = 15
        Me.TextBox114.Text = "60"
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(725, 19)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(40, 20)
        Me.TextBox115.TabIndex = 16
        Me.TextBox115.Text = "60"
        '
        'TextBox120
        '
        Me.TextBox120.Location = New System.Drawing.Point(80, 45)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(40, 20)
        Me.TextBox120.TabIndex = 17
        Me.TextBox120.Text = "0.5"
        '
        'TextBox121
        '
        Me.TextBox121.Location = New System.Drawing.Point(123, 45)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(40, 20)
        Me.TextBox121.TabIndex = 18
        Me.TextBox121.Text = "0.5"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(166, 45)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(40, 20)
        Me.TextBox122.TabIndex = 19
        Me.TextBox122.Text = "0.5"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(209, 45)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(40, 20)
        Me.TextBox123.TabIndex = 20
        Me.TextBox123.Text = "0.5"
        '
        'TextBox124
        '
        Me.TextBox124.Location = New System.Drawing.Point(252, 45)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(40, 20)
        Me.TextBox124.TabIndex = 21
        Me.TextBox124.Text = "0.5"
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(295, 45)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(40, 20)
        Me.TextBox125.TabIndex = 22
        Me.TextBox125.Text = "0.5"
        '
        'TextBox126
        '
        Me.TextBox126.Location = New System.Drawing.Point(338, 45)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(40, 20)
        Me.TextBox126.TabIndex = 23
        Me.TextBox126.Text = "0.5"
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(381, 45)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(40, 20)
        Me.TextBox127.TabIndex = 24
        Me.TextBox127.Text = "0.5"
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(424, 45)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(40, 20)
        Me.TextBox128.TabIndex = 25
        Me.TextBox128.Text = "0.5"
        '
        'TextBox129
        '
        Me.TextBox129.Location = New System.Drawing.Point(467, 45)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(40, 20)
        Me.TextBox129.TabIndex = 26
        Me.TextBox129.Text = "0.5"
        '
        'TextBox130
        '
        Me.TextBox130.Location = New System.Drawing.Point(510, 45)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(40, 20)
        Me.TextBox130.TabIndex = 27
        Me.TextBox130.Text = "0.5"
        '
        'TextBox131
        '
        Me.TextBox131.Location = New System.Drawing.Point(553, 45)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(40, 20)
        Me.TextBox131.TabIndex = 28
        Me.TextBox131.Text = "0.5"
        '
        'TextBox132
        '
        Me.TextBox132.Location = New System.Drawing.Point(596, 45)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(40, 20)
        Me.TextBox132.TabIndex = 29
        Me.TextBox132.Text = "0.5"
        '
        'TextBox133
        '
        Me.TextBox133.Location = New System.Drawing.Point(639, 45)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New System.Drawing.Size(40, 20)
        Me.TextBox133.TabIndex = 30
        Me.TextBox133.Text = "0.5"
        '
        'TextBox134
        '
        Me.TextBox134.Location = New System.Drawing.Point(682, 45)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New System.Drawing.Size(40, 20)
        Me.TextBox134.TabIndex = 31
        Me.TextBox134.Text = "0.5"
        '
        'TextBox135
        '
        Me.TextBox135.Location = New System.Drawing.Point(725, 45)
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(40, 20)
        Me.TextBox135.TabIndex = 32
        Me.TextBox135.Text = "0.5"
        '
        'TextBox140
        '
        Me.TextBox140.Location = New System.Drawing.Point(80, 71)
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New System.Drawing.Size(40, 20)
        Me.TextBox140.TabIndex = 33
        Me.TextBox140.Text = "0.25"
        '
        'TextBox141
        '
        Me.TextBox141.Location = New System.Drawing.Point(123, 71)
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New System.Drawing.Size(40, 20)
        Me.TextBox141.TabIndex = 34
        Me.TextBox141.Text = "0.25"
        '
        'TextBox142
        '
        Me.TextBox142.Location = New System.Drawing.Point(166, 71)
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(40, 20)
        Me.TextBox142.TabIndex = 35
        Me.TextBox142.Text = "0.25"
        '
        'TextBox143
        '
        Me.TextBox143.Location = New System.Drawing.Point(209, 71)
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New System.Drawing.Size(40, 20)
        Me.TextBox143.TabIndex = 36
        Me.TextBox143.Text = "0.25"
        '
        'TextBox144
        '
        Me.TextBox144.Location = New System.Drawing.Point(252, 71)
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New System.Drawing.Size(40, 20)
        Me.TextBox144.TabIndex = 37
        Me.TextBox144.Text = "0.25"
        '
        'TextBox145
        '
        Me.TextBox145.Location = New System.Drawing.Point(295, 71)
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(40, 20)
        Me.TextBox145.TabIndex = 38
        Me.TextBox145.Text = "0.25"
        '
        'TextBox146
        '
        Me.TextBox146.Location = New System.Drawing.Point(338, 71)
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(40, 20)
        Me.TextBox146.TabIndex = 39
        Me.TextBox146.Text = "0.25"
        '
        'TextBox147
        '
        Me.TextBox147.Location = New System.Drawing.Point(381, 71)
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(40, 20)
        Me.TextBox147.TabIndex = 40
        Me.TextBox147.Text = "0.25"
        '
        'TextBox148
        '
        Me.TextBox148.Location = New System.Drawing.Point(424, 71)
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(40, 20)
        Me.TextBox148.TabIndex = 41
        Me.TextBox148.Text = "0.25"
        '
        'TextBox149
        '
        Me.TextBox149.Location = New System.Drawing.Point(467, 71)
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New System.Drawing.Size(40, 20)
        Me.TextBox149.TabIndex = 42
        Me.TextBox149.Text = "0.25"
        '
        'TextBox150
        '
        Me.TextBox150.Location = New System.Drawing.Point(510, 71)
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(40, 20)
        Me.TextBox150.TabIndex = 43
        Me.TextBox150.Text = "0.25"
        '
        'TextBox151
        '
        Me.TextBox151.Location = New System.Drawing.Point(553, 71)
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(40, 20)
        Me.TextBox151.TabIndex = 44
        Me.TextBox151.Text = "0.25"
        '
        'TextBox152
        '
        Me.TextBox152.Location = New System.Drawing.Point(596, 71)
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(40, 20)
        Me.TextBox152.TabIndex = 45
        Me.TextBox152.Text = "0.25"
        '
        'TextBox153
        '
        Me.TextBox153.Location = New System.Drawing.Point(639, 71)
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(40, 20)
        Me.TextBox153.TabIndex = 46
        Me.TextBox153.Text = "0.25"
        '
        'TextBox154
        '
        Me.TextBox154.Location = New System.Drawing.Point(682, 71)
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(40, 20)
        Me.TextBox154.TabIndex = 47
        Me.TextBox154.Text = "0.25"
        '
        'TextBox155
        '
        Me.TextBox155.Location = New System.Drawing.Point(725, 71)
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New System.Drawing.Size(40, 20)
        Me.TextBox155.TabIndex = 48
        Me.TextBox155.Text = "0.25"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.ComboBox2)
        Me.GroupBox4.Controls.Add(Me.CheckBox60)
        Me.GroupBox4.Controls.Add(Me.CheckBox61)
        Me.GroupBox4.Controls.Add(Me.CheckBox62)
        Me.GroupBox4.Controls.Add(Me.CheckBox63)
        Me.GroupBox4.Controls.Add(Me.CheckBox64)
        Me.GroupBox4.Controls.Add(Me.CheckBox65)
        Me.GroupBox4.Controls.Add(Me.CheckBox66)
        Me.GroupBox4.Controls.Add(Me.CheckBox67)
        Me.GroupBox4.Controls.Add(Me.CheckBox68)
        Me.GroupBox4.Controls.Add(Me.CheckBox69)
        Me.GroupBox4.Controls.Add(Me.CheckBox70)
        Me.GroupBox4.Controls.Add(Me.CheckBox71)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 122)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(386, 82)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Scale (semitones above the first note)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Scale"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(60, 19)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox2.TabIndex = 0
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Location = New System.Drawing.Point(6, 50)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.TabIndex = 1
        Me.CheckBox60.Text = "0"
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Location = New System.Drawing.Point(36, 50)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.TabIndex = 2
        Me.CheckBox61.Text = "1"
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(66, 50)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.TabIndex = 3
        Me.CheckBox62.Text = "2"
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(96, 50)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.TabIndex = 4
        Me.CheckBox63.Text = "3"
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(126, 50)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.TabIndex = 5
        Me.CheckBox64.Text = "4"
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(156, 50)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.TabIndex = 6
        Me.CheckBox65.Text = "5"
        '
        'CheckBox66
        '
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Location = New System.Drawing.Point(186, 50)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.TabIndex = 7
        Me.CheckBox66.Text = "6"
        '
        'CheckBox67
        '
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Location = New System.Drawing.Point(216, 50)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.TabIndex = 8
        Me.CheckBox67.Text = "7"
        '
        'CheckBox68
        '
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Location = New System.Drawing.Point(246, 50)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.TabIndex = 9
        Me.CheckBox68.Text = "8"
        '
        'CheckBox69
        '
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.Location = New System.Drawing.Point(276, 50)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.TabIndex = 10
        Me.CheckBox69.Text = "9"
        '
        'CheckBox70
        '
        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.Location = New System.Drawing.Point(306, 50)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.TabIndex = 11
        Me.CheckBox70.Text = "10"
        '
        'CheckBox71
        '
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(336, 50)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.TabIndex = 12
        Me.CheckBox71.Text = "11"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(404, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Point x, y"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(470, 127)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "-0.25"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(556, 127)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "0"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(642, 125)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(146, 23)
        Me.Button30.TabIndex = 4
        Me.Button30.Text = "Notes from Point"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(642, 154)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(146, 23)
        Me.Button27.TabIndex = 5
        Me.Button27.Text = "Notes from Fractal"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(404, 183)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Play"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(480, 183)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Stop"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(556, 186)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "Loop"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(642, 183)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Save..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(718, 183)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(70, 23)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "Load..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(12, 217)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.TabIndex = 11
        Me.CheckBox3.Text = "Record Taps"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(120, 214)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 23)
        Me.Button6.TabIndex = 12
        Me.Button6.Text = "Tap"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(206, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Hold Tap for each note, 33 presses"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(404, 214)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(70, 23)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "Quantise"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(480, 219)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Step, Factor"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(556, 216)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(50, 20)
        Me.TextBox5.TabIndex = 14
        Me.TextBox5.Text = "0.25"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(612, 216)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(50, 20)
        Me.TextBox6.TabIndex = 15
        Me.TextBox6.Text = "1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'Fractalseq
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Name = "Fractalseq"
        Me.Text = "Fractal Sequencer"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button27 As Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As Timer
    Friend WithEvents CheckBox16 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents Button30 As Button
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents RadioButton43 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton44 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RadioButton45 As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Button1 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents CheckBox71 As CheckBox
    Friend WithEvents CheckBox70 As CheckBox
    Friend WithEvents CheckBox69 As CheckBox
    Friend WithEvents CheckBox68 As CheckBox
    Friend WithEvents CheckBox67 As CheckBox
    Friend WithEvents CheckBox66 As CheckBox
    Friend WithEvents CheckBox65 As CheckBox
    Friend WithEvents CheckBox64 As CheckBox
    Friend WithEvents CheckBox63 As CheckBox
    Friend WithEvents CheckBox62 As CheckBox
    Friend WithEvents CheckBox61 As CheckBox
    Friend WithEvents CheckBox60 As CheckBox
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents TextBox155 As TextBox
    Friend WithEvents TextBox135 As TextBox
    Friend WithEvents TextBox115 As TextBox
    Friend WithEvents TextBox154 As TextBox
    Friend WithEvents TextBox134 As TextBox
    Friend WithEvents TextBox114 As TextBox
    Friend WithEvents TextBox153 As TextBox
    Friend WithEvents TextBox133 As TextBox
    Friend WithEvents TextBox113 As TextBox
    Friend WithEvents TextBox152 As TextBox
    Friend WithEvents TextBox132 As TextBox
    Friend WithEvents TextBox112 As TextBox
    Friend WithEvents TextBox151 As TextBox
    Friend WithEvents TextBox131 As TextBox
    Friend WithEvents TextBox111 As TextBox
    Friend WithEvents TextBox150 As TextBox
    Friend WithEvents TextBox130 As TextBox
    Friend WithEvents TextBox110 As TextBox
    Friend WithEvents TextBox149 As TextBox
    Friend WithEvents TextBox129 As TextBox
    Friend WithEvents TextBox109 As TextBox

End Class
