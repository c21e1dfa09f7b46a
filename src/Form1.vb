Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public fields start at zero until set. Any other class holding this form can change them
    ''' directly.
    ''' </summary>
    Public drawwidth As Integer, DrawHeight As Integer
    Public sumav As Double, sumav2 As Double
    Public numiterations As Double
    Public r0 As Double
    Public counter As Double
    Public bailout As Double
    Public minx1 As Double, maxx1 As Double, miny1 As Double, maxy1 As Double
    Public strr As String
    Public pos As Integer, poss As Integer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveBmpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NonLinearOperatorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RGBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HSLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopographicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferFunctionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RankOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KernelOperatorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EscapeTimeOrbitVectorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalysisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusicalSequenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindSequenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MidiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FractalSequencerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txtxmin1 = New System.Windows.Forms.TextBox()
        Me.txtxmax1 = New System.Windows.Forms.TextBox()
        Me.txtymin1 = New System.Windows.Forms.TextBox()
        Me.txtymax1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.NonLinearOperatorsToolStripMenuItem, Me.AnalysisToolStripMenuItem, Me.MidiToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SaveBmpToolStripMenuItem, Me.CloseToolStripMenuItem1})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "File"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "Open Image..."
        '
        'SaveBmpToolStripMenuItem
        '
        Me.SaveBmpToolStripMenuItem.Name = "SaveBmpToolStripMenuItem"
        Me.SaveBmpToolStripMenuItem.Text = "Save Bmp..."
        '
        'CloseToolStripMenuItem1
        '
        Me.CloseToolStripMenuItem1.Name = "CloseToolStripMenuItem1"
        Me.CloseToolStripMenuItem1.Text = "Close"
        '
        'NonLinearOperatorsToolStripMenuItem
        '
        Me.NonLinearOperatorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RGBToolStripMenuItem, Me.HSLToolStripMenuItem, Me.TopographicToolStripMenuItem, Me.TransferFunctionsToolStripMenuItem, Me.RankOrderToolStripMenuItem, Me.KernelOperatorsToolStripMenuItem, Me.EscapeTimeOrbitVectorToolStripMenuItem})
        Me.NonLinearOperatorsToolStripMenuItem.Name = "NonLinearOperatorsToolStripMenuItem"
        Me.NonLinearOperatorsToolStripMenuItem.Text = "Image Processing"
        '
        'RGBToolStripMenuItem
        '
        Me.RGBToolStripMenuItem.Name = "RGBToolStripMenuItem"
        Me.RGBToolStripMenuItem.Text = "RGB"
        '
        'HSLToolStripMenuItem
        '
        Me.HSLToolStripMenuItem.Name = "HSLToolStripMenuItem"
        Me.HSLToolStripMenuItem.Text = "HSL"
        '
        'TopographicToolStripMenuItem
        '
        Me.TopographicToolStripMenuItem.Name = "TopographicToolStripMenuItem"
        Me.TopographicToolStripMenuItem.Text = "Topographic"
        '
        'TransferFunctionsToolStripMenuItem
        '
        Me.TransferFunctionsToolStripMenuItem.Name = "TransferFunctionsToolStripMenuItem"
        Me.TransferFunctionsToolStripMenuItem.Text = "Transfer Functions"
        '
        'RankOrderToolStripMenuItem
        '
        Me.RankOrderToolStripMenuItem.Name = "RankOrderToolStripMenuItem"
        Me.RankOrderToolStripMenuItem.Text = "Rank Order"
        '
        'KernelOperatorsToolStripMenuItem
        '
        Me.KernelOperatorsToolStripMenuItem.Name = "KernelOperatorsToolStripMenuItem"
        Me.KernelOperatorsToolStripMenuItem.Text = "Kernel Operators"
        '
        'EscapeTimeOrbitVectorToolStripMenuItem
        '
        Me.EscapeTimeOrbitVectorToolStripMenuItem.Name = "EscapeTimeOrbitVectorToolStripMenuItem"
        Me.EscapeTimeOrbitVectorToolStripMenuItem.Text = "Escape Time / Orbit Vector"
        '
        'AnalysisToolStripMenuItem
        '
        Me.AnalysisToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MusicalSequenceToolStripMenuItem, Me.FindSequenceToolStripMenuItem})
        Me.AnalysisToolStripMenuItem.Name = "AnalysisToolStripMenuItem"
        Me.AnalysisToolStripMenuItem.Text = "Analysis"
        '
        'MusicalSequenceToolStripMenuItem
        '
        Me.MusicalSequenceToolStripMenuItem.Name = "MusicalSequenceToolStripMenuItem"
        Me.MusicalSequenceToolStripMenuItem.Text = "Musical Sequence"
        '
        'FindSequenceToolStripMenuItem
        '
        Me.FindSequenceToolStripMenuItem.Name = "FindSequenceToolStripMenuItem"
        Me.FindSequenceToolStripMenuItem.Text = "Find Sequence"
        '
        'MidiToolStripMenuItem
        '
        Me.MidiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.FractalSequencerToolStripMenuItem})
        Me.MidiToolStripMenuItem.Name = "MidiToolStripMenuItem"
        Me.MidiToolStripMenuItem.Text = "Midi"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'FractalSequencerToolStripMenuItem
        '
        Me.FractalSequencerToolStripMenuItem.Name = "FractalSequencerToolStripMenuItem"
        Me.FractalSequencerToolStripMenuItem.Text = "Fractal Sequencer"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebsiteToolStripMenuItem, Me.ManualToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Text = "Website"
        '
        'ManualToolStripMenuItem
        '
        Me.ManualToolStripMenuItem.Name = "ManualToolStripMenuItem"
        Me.ManualToolStripMenuItem.Text = "Manual"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Location = New System.Drawing.Point(12, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(512, 512)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Txtxmin1)
        Me.GroupBox1.Controls.Add(Me.txtxmax1)
        Me.GroupBox1.Controls.Add(Me.txtymin1)
        Me.GroupBox1.Controls.Add(Me.txtymax1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Location = New System.Drawing.Point(536, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 250)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "View"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "X Min"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(168, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "X Max"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Y Min"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(168, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Y Max"
        '
        'Txtxmin1
        '
        Me.Txtxmin1.Location = New System.Drawing.Point(60, 19)
        Me.Txtxmin1.Name = "Txtxmin1"
        Me.Txtxmin1.Size = New System.Drawing.Size(100, 20)
        Me.Txtxmin1.TabIndex = 0
        Me.Txtxmin1.Text = "-1.75"
        '
        'txtxmax1
        '
        Me.txtxmax1.Location = New System.Drawing.Point(224, 19)
        Me.txtxmax1.Name = "txtxmax1"
        Me.txtxmax1.Size = New System.Drawing.Size(100, 20)
        Me.txtxmax1.TabIndex = 1
        Me.txtxmax1.Text = "1.25"
        '
        'txtymin1
        '
        Me.txtymin1.Location = New System.Drawing.Point(60, 45)
        Me.txtymin1.Name = "txtymin1"
        Me.txtymin1.Size = New System.Drawing.Size(100, 20)
        Me.txtymin1.TabIndex = 2
        Me.txtymin1.Text = "-1.5"
        '
        'txtymax1
        '
        Me.txtymax1.Location = New System.Drawing.Point(224, 45)
        Me.txtymax1.Name = "txtymax1"
        Me.txtymax1.Size = New System.Drawing.Size(100, 20)
        Me.txtymax1.TabIndex = 3
        Me.txtymax1.Text = "1.5"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Centre"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(60, 71)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = "-0.25"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(224, 71)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = "0"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Render"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(116, 100)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Reset View"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(224, 100)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 23)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Undo Zoom"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 130)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Magnification = 1"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(8, 150)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 23)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Zoom"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(116, 155)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Factor"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(160, 152)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(40, 20)
        Me.TextBox6.TabIndex = 10
        Me.TextBox6.Text = "2"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(8, 180)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.TabIndex = 11
        Me.CheckBox8.Text = "Zoom Sequence"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(116, 182)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Frames"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(160, 179)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(40, 20)
        Me.TextBox7.TabIndex = 12
        Me.TextBox7.Text = "1"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(210, 180)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 13
        Me.CheckBox1.Text = "Save Frames"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(210, 155)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "No. Zoom Frames = 0"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(8, 215)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(50, 23)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Right"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(62, 215)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(50, 23)
        Me.Button6.TabIndex = 15
        Me.Button6.Text = "Left"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(116, 215)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(50, 23)
        Me.Button7.TabIndex = 16
        Me.Button7.Text = "Up"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(170, 215)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(50, 23)
        Me.Button8.TabIndex = 17
        Me.Button8.Text = "Down"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(228, 220)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Pan %"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(274, 217)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(50, 20)
        Me.TextBox5.TabIndex = 18
        Me.TextBox5.Text = "10"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(536, 284)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 130)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Julia"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(8, 21)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = "Julia Set"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(116, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(208, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Text = "Start Up"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Constant"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(116, 47)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "-0.745429"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(224, 47)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "0.113008"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(316, 50)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Plane"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "z0 = pixel"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(110, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "c.re = y"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(212, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "c.im = y"
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 256
        Me.TrackBar1.Location = New System.Drawing.Point(536, 420)
        Me.TrackBar1.Maximum = 2048
        Me.TrackBar1.Minimum = 256
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar1.SmallChange = 256
        Me.TrackBar1.TabIndex = 4
        Me.TrackBar1.TickFrequency = 256
        Me.TrackBar1.Value = 512
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(744, 424)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "512 Pixels"
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(536, 462)
        Me.TrackBar4.Maximum = 1000
        Me.TrackBar4.Minimum = 10
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar4.TabIndex = 5
        Me.TrackBar4.TickFrequency = 100
        Me.TrackBar4.Value = 200
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(744, 466)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "200 Iterations"
        '
        'TrackBar9
        '
        Me.TrackBar9.Location = New System.Drawing.Point(536, 504)
        Me.TrackBar9.Maximum = 10
        Me.TrackBar9.Minimum = 1
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar9.TabIndex = 6
        Me.TrackBar9.Value = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(744, 508)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Bailout = 10^3"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(12, 552)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.TabIndex = 7
        Me.CheckBox6.Text = "Smoothing"
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Location = New System.Drawing.Point(112, 552)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.TabIndex = 8
        Me.CheckBox40.Text = "TIA"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(212, 552)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.TabIndex = 9
        Me.CheckBox4.Text = "Red Box"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(312, 552)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.TabIndex = 10
        Me.CheckBox5.Text = "Half Box"
        '
        'CheckBox100
        '
        Me.CheckBox100.AutoSize = True
        Me.CheckBox100.Location = New System.Drawing.Point(412, 552)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.TabIndex = 11
        Me.CheckBox100.Text = "Sequencer"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(536, 552)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(336, 20)
        Me.ProgressBar1.TabIndex = 12
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(884, 584)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TrackBar4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TrackBar9)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox40)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox100)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Fractal"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Renaming any of these WithEvents fields breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents MenuStrip1 As MenuStrip
    ''' <summary>
    ''' ToolStripMenuItem1 is the top-level "File" menu. Its drop-down holds FileToolStripMenuItem
    ''' ("Open Image..."), SaveBmpToolStripMenuItem and CloseToolStripMenuItem1, in that order.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem1 As ToolStripMenuItem
    ''' <summary>
    ''' This item's caption is "Image Processing", not its name. It holds seven entries, from RGB
    ''' down to Escape Time / Orbit Vector.
    ''' </summary>
    Friend WithEvents NonLinearOperatorsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NonLinearOperatorsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TopographicToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RankOrderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' The black 512 by 512 picture box sits at (12, 32), left of the 536-pixel-wide control
    ''' column. Its square shape matches the 3 by 3 default window in the coordinate boxes.
    ''' </summary>
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents HSLToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RGBToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents WebsiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ManualToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' The range is 256 to 2048, with SmallChange and LargeChange both 256, so keys and page clicks
    ''' step 256, 512, … 2048. Dragging the thumb is not held to those multiples. The start value of
    ''' 512 matches Label10's "512 Pixels" and the picture box size.
    ''' </summary>
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    ''' <summary>
    ''' The range is 1 to 10, starting at 3. Label9's fixed text "Bailout = 10^3" agrees with the
    ''' bar only at startup.
    ''' </summary>
    Friend WithEvents TrackBar9 As TrackBar
    Friend WithEvents Label5 As Label
    ''' <summary>
    ''' The range is 10 to 1000, starting at 200. Label5's startup text reads "200 Iterations".
    ''' </summary>
    Friend WithEvents TrackBar4 As TrackBar
    Friend WithEvents ProgressBar1 As ProgressBar
    ''' <summary>
    ''' The four view boxes hold strings, so numeric use needs parsing. Their defaults give x from
    ''' -1.75 to 1.25 and y from -1.5 to 1.5, a width and height of 3 each.
    ''' </summary>
    Friend WithEvents txtymax1 As TextBox
    Friend WithEvents txtymin1 As TextBox
    Friend WithEvents txtxmax1 As TextBox
    Friend WithEvents Txtxmin1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents CheckBox3 As CheckBox
    ''' <summary>
    ''' TextBox1 "-0.25" and TextBox2 "0" are the midpoints of the default window: (-1.75 + 1.25) /
    ''' 2 = -0.25 and (-1.5 + 1.5) / 2 = 0.
    ''' </summary>
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox4 As TextBox
    ''' <summary>
    ''' TextBox3 "-0.745429" and TextBox4 "0.113008" sit on the "Constant" row of the "Julia" group,
    ''' beside the unchecked "Julia Set" box.
    ''' </summary>
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents TransferFunctionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button4 As Button
    ''' <summary>
    ''' TextBox6 starts at "2" next to the "Factor" label. Label16 starts at "Magnification = 1".
    ''' </summary>
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    ''' <summary>
    ''' TextBox5 starts at "10" beside the "Pan %" label. It shares GroupBox1 with the Right, Left,
    ''' Up and Down buttons (Button5 to Button8).
    ''' </summary>
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents KernelOperatorsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label17 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents CheckBox40 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    ''' <summary>
    ''' Its Text "Start Up" is set directly, not by choosing an entry, since InitializeComponent
    ''' adds no items.
    ''' </summary>
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents SaveBmpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EscapeTimeOrbitVectorToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' CheckBox4 ("Red Box") is the only check box that starts checked. CheckBox5 ("Half Box")
    ''' starts cleared.
    ''' </summary>
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents LoadSettingsToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' These three are ToolStripSeparator, not menu items, so they raise no Click events despite
    ''' their names.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    ''' <summary>
    ''' This is a second PrintDocument field, separate from prntDoc. Handles clauses on one do not
    ''' fire for the other.
    ''' </summary>
    Friend WithEvents PrintDocument1 As PrintDocument
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    ''' <summary>
    ''' All three radio buttons are in GroupBox3 ("Plane"), so checking one clears the others.
    ''' RadioButton1 ("z0 = pixel") starts checked.
    ''' </summary>
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    ''' <summary>
    ''' BackgroundWorker raises DoWork on a thread-pool thread. Only ProgressChanged and
    ''' RunWorkerCompleted return to the creating UI thread, so controls on this form should be
    ''' touched only from those two.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As BackgroundWorker
    Friend WithEvents Label18 As Label
    ''' <summary>
    ''' TextBox7 starts at "1" beside "Frames". Label18 separately shows "No. Zoom Frames = 0".
    ''' </summary>
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    ''' <summary>
    ''' The "Midi" menu holds SettingsToolStripMenuItem and FractalSequencerToolStripMenuItem.
    ''' SettingsToolStripMenuItem1 is a separate field and does not share its Click handlers.
    ''' </summary>
    Friend WithEvents MidiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SynthToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Blue2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FractalSequencerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents VioletToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SH1000ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MidiPlayerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckBox100 As CheckBox
    Friend WithEvents Button9 As Button
    ''' <summary>
    ''' The "Analysis" menu holds exactly two entries: Musical Sequence and Find Sequence.
    ''' </summary>
    Friend WithEvents AnalysisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MusicalSequenceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FindSequenceToolStripMenuItem As ToolStripMenuItem
End Class
