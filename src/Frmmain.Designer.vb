<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Check2 As System.Windows.Forms.CheckBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents OutCombo As System.Windows.Forms.ComboBox
	Public WithEvents InCombo As System.Windows.Forms.ComboBox
	Public WithEvents TxtMidi As System.Windows.Forms.RichTextBox
	Public WithEvents CmdShow As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents cmdCloseMidi As System.Windows.Forms.Button
	Public WithEvents cmdOpenMidi As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdTestTone = New System.Windows.Forms.Button()
        Me.cmdGM = New System.Windows.Forms.Button()
        Me.Check4 = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.OutCombo = New System.Windows.Forms.ComboBox()
        Me.InCombo = New System.Windows.Forms.ComboBox()
        Me.TxtMidi = New System.Windows.Forms.RichTextBox()
        Me.CmdShow = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmdCloseMidi = New System.Windows.Forms.Button()
        Me.cmdOpenMidi = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Check5 = New System.Windows.Forms.CheckBox()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdTestTone
        '
        Me.cmdTestTone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTestTone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTestTone.Enabled = False
        Me.cmdTestTone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTestTone.Location = New System.Drawing.Point(627, 103)
        Me.cmdTestTone.Name = "cmdTestTone"
        Me.cmdTestTone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTestTone.Size = New System.Drawing.Size(18, 33)
        Me.cmdTestTone.TabIndex = 16
        Me.cmdTestTone.Text = "C"
        Me.ToolTip1.SetToolTip(Me.cmdTestTone, "Send Octave above Middle C to MIDI Out using midiOutShortMsg")
        Me.cmdTestTone.UseVisualStyleBackColor = False
        Me.cmdTestTone.Visible = False
        '
        'cmdGM
        '
        Me.cmdGM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGM.Enabled = False
        Me.cmdGM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGM.Location = New System.Drawing.Point(449, 388)
        Me.cmdGM.Name = "cmdGM"
        Me.cmdGM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGM.Size = New System.Drawing.Size(37, 21)
        Me.cmdGM.TabIndex = 17
        Me.cmdGM.Text = "GM"
        Me.ToolTip1.SetToolTip(Me.cmdGM, "Send GM Reset to MIDI Out")
        Me.cmdGM.UseVisualStyleBackColor = False
        Me.cmdGM.Visible = False
        '
        'Check4
        '
        Me.Check4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Check4.Checked = True
        Me.Check4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Check4.Location = New System.Drawing.Point(30, 71)
        Me.Check4.Name = "Check4"
        Me.Check4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check4.Size = New System.Drawing.Size(99, 22)
        Me.Check4.TabIndex = 12
        Me.Check4.Text = "Pass SYSEX"
        Me.Check4.UseVisualStyleBackColor = False
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Check2.Checked = True
        Me.Check2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Check2.Location = New System.Drawing.Point(491, 132)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(98, 22)
        Me.Check2.TabIndex = 10
        Me.Check2.Text = "Show HEX"
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Check1.Location = New System.Drawing.Point(491, 149)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(155, 22)
        Me.Check1.TabIndex = 9
        Me.Check1.Text = "Put SYSEX on Clipboard"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'OutCombo
        '
        Me.OutCombo.BackColor = System.Drawing.SystemColors.Window
        Me.OutCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutCombo.Location = New System.Drawing.Point(407, 68)
        Me.OutCombo.Name = "OutCombo"
        Me.OutCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutCombo.Size = New System.Drawing.Size(239, 21)
        Me.OutCombo.TabIndex = 8
        Me.OutCombo.Text = "Combo2"
        '
        'InCombo
        '
        Me.InCombo.BackColor = System.Drawing.SystemColors.Window
        Me.InCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.InCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InCombo.Location = New System.Drawing.Point(406, 38)
        Me.InCombo.Name = "InCombo"
        Me.InCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InCombo.Size = New System.Drawing.Size(239, 21)
        Me.InCombo.TabIndex = 5
        Me.InCombo.Text = "Combo1"
        '
        'TxtMidi
        '
        Me.TxtMidi.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TxtMidi.Location = New System.Drawing.Point(491, 184)
        Me.TxtMidi.Name = "TxtMidi"
        Me.TxtMidi.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.TxtMidi.Size = New System.Drawing.Size(154, 192)
        Me.TxtMidi.TabIndex = 4
        Me.TxtMidi.Text = ""
        '
        'CmdShow
        '
        Me.CmdShow.BackColor = System.Drawing.SystemColors.Control
        Me.CmdShow.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdShow.Location = New System.Drawing.Point(492, 386)
        Me.CmdShow.Name = "CmdShow"
        Me.CmdShow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdShow.Size = New System.Drawing.Size(154, 25)
        Me.CmdShow.TabIndex = 3
        Me.CmdShow.Text = "MIDI IN SYSEX Info"
        Me.CmdShow.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        'cmdCloseMidi
        '
        Me.cmdCloseMidi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseMidi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseMidi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseMidi.Location = New System.Drawing.Point(146, 32)
        Me.cmdCloseMidi.Name = "cmdCloseMidi"
        Me.cmdCloseMidi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseMidi.Size = New System.Drawing.Size(99, 33)
        Me.cmdCloseMidi.TabIndex = 1
        Me.cmdCloseMidi.Text = "Close MIDI Port"
        Me.cmdCloseMidi.UseVisualStyleBackColor = False
        '
        'cmdOpenMidi
        '
        Me.cmdOpenMidi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpenMidi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpenMidi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpenMidi.Location = New System.Drawing.Point(30, 32)
        Me.cmdOpenMidi.Name = "cmdOpenMidi"
        Me.cmdOpenMidi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpenMidi.Size = New System.Drawing.Size(95, 33)
        Me.cmdOpenMidi.TabIndex = 0
        Me.cmdOpenMidi.Text = "Open MIDI Port"
        Me.cmdOpenMidi.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label3.Location = New System.Drawing.Point(350, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(57, 22)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "MIDI Out"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label2.Location = New System.Drawing.Point(350, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(50, 22)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "MIDI In"
        '
        'Check5
        '
        Me.Check5.AutoSize = True
        Me.Check5.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Check5.Location = New System.Drawing.Point(491, 119)
        Me.Check5.Name = "Check5"
        Me.Check5.Size = New System.Drawing.Size(115, 17)
        Me.Check5.TabIndex = 13
        Me.Check5.Text = "MIDI IN Controllers"
        Me.Check5.UseVisualStyleBackColor = True
        '
        'Check3
        '
        Me.Check3.AutoSize = True
        Me.Check3.Checked = True
        Me.Check3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Check3.Location = New System.Drawing.Point(491, 101)
        Me.Check3.Name = "Check3"
        Me.Check3.Size = New System.Drawing.Size(89, 17)
        Me.Check3.TabIndex = 14
        Me.Check3.Text = "MIDI IN Data"
        Me.Check3.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(658, 24)
        Me.MenuStrip1.TabIndex = 15
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button10.Location = New System.Drawing.Point(34, 184)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(31, 138)
        Me.Button10.TabIndex = 18
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button12.Location = New System.Drawing.Point(64, 184)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(31, 138)
        Me.Button12.TabIndex = 19
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button14.Location = New System.Drawing.Point(94, 184)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(31, 138)
        Me.Button14.TabIndex = 20
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button15.Location = New System.Drawing.Point(124, 184)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(31, 138)
        Me.Button15.TabIndex = 21
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button7.Location = New System.Drawing.Point(154, 184)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(31, 138)
        Me.Button7.TabIndex = 22
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button11.Location = New System.Drawing.Point(53, 184)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(25, 86)
        Me.Button11.TabIndex = 23
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button19.Location = New System.Drawing.Point(184, 184)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(31, 138)
        Me.Button19.TabIndex = 24
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button13.Location = New System.Drawing.Point(82, 184)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(25, 86)
        Me.Button13.TabIndex = 25
        Me.Button13.UseVisualStyleBackColor = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(263, 343)
        Me.TrackBar1.Maximum = 127
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(197, 45)
        Me.TrackBar1.TabIndex = 26
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.Value = 80
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(310, 391)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Note Volume 0-127"
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(39, 343)
        Me.TrackBar3.Maximum = 15
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(206, 45)
        Me.TrackBar3.TabIndex = 28
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(70, 388)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Midi Channel 0 -15"
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button16.Location = New System.Drawing.Point(143, 184)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(25, 86)
        Me.Button16.TabIndex = 30
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button18.Location = New System.Drawing.Point(173, 185)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(25, 86)
        Me.Button18.TabIndex = 31
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.Location = New System.Drawing.Point(214, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 138)
        Me.Button1.TabIndex = 32
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button2.Location = New System.Drawing.Point(202, 185)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(25, 86)
        Me.Button2.TabIndex = 33
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button3.Location = New System.Drawing.Point(412, 185)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(25, 86)
        Me.Button3.TabIndex = 45
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button4.Location = New System.Drawing.Point(424, 184)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(31, 138)
        Me.Button4.TabIndex = 44
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button5.Location = New System.Drawing.Point(383, 185)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 86)
        Me.Button5.TabIndex = 43
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button6.Location = New System.Drawing.Point(353, 184)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(25, 86)
        Me.Button6.TabIndex = 42
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button8.Location = New System.Drawing.Point(292, 184)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(25, 86)
        Me.Button8.TabIndex = 41
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button9.Location = New System.Drawing.Point(394, 184)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(31, 138)
        Me.Button9.TabIndex = 40
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button17.Location = New System.Drawing.Point(263, 184)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(25, 86)
        Me.Button17.TabIndex = 39
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button20.Location = New System.Drawing.Point(364, 184)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(31, 138)
        Me.Button20.TabIndex = 38
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button21.Location = New System.Drawing.Point(334, 184)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(31, 138)
        Me.Button21.TabIndex = 37
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button22.Location = New System.Drawing.Point(304, 184)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(31, 138)
        Me.Button22.TabIndex = 36
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button23.Location = New System.Drawing.Point(274, 184)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(31, 138)
        Me.Button23.TabIndex = 35
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button24.Location = New System.Drawing.Point(244, 184)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(31, 138)
        Me.Button24.TabIndex = 34
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(30, 99)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(224, 23)
        Me.Button25.TabIndex = 46
        Me.Button25.Text = "Play PC Keyboard Z = Mid C to M = B"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CheckBox2.Location = New System.Drawing.Point(301, 105)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox2.TabIndex = 48
        Me.CheckBox2.Text = "Record 16 Note Sequence"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(219, 134)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(35, 20)
        Me.TextBox1.TabIndex = 49
        Me.TextBox1.Text = "60"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(27, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 35)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "PC Key Z or Virt. Keyboard C = MIDI Note "
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(658, 425)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TrackBar3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.cmdGM)
        Me.Controls.Add(Me.cmdTestTone)
        Me.Controls.Add(Me.Check3)
        Me.Controls.Add(Me.Check5)
        Me.Controls.Add(Me.Check4)
        Me.Controls.Add(Me.Check2)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.OutCombo)
        Me.Controls.Add(Me.InCombo)
        Me.Controls.Add(Me.TxtMidi)
        Me.Controls.Add(Me.CmdShow)
        Me.Controls.Add(Me.cmdCloseMidi)
        Me.Controls.Add(Me.cmdOpenMidi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(35, 48)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Midi Settings"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents Check4 As System.Windows.Forms.CheckBox
    Friend WithEvents Check5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check3 As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Public WithEvents cmdTestTone As System.Windows.Forms.Button
    Public WithEvents cmdGM As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
