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

    ''' <summary>
    ''' Renaming any of these WithEvents fields breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents NonLinearOperatorsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NonLinearOperatorsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TopographicToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RankOrderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents HSLToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RGBToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents WebsiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ManualToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TrackBar9 As TrackBar
    Friend WithEvents Label5 As Label
    Friend WithEvents TrackBar4 As TrackBar
    Friend WithEvents ProgressBar1 As ProgressBar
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
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents TransferFunctionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button4 As Button
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents KernelOperatorsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label17 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents CheckBox40 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents SaveBmpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EscapeTimeOrbitVectorToolStripMenuItem As ToolStripMenuItem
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
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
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
    Friend WithEvents AnalysisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MusicalSequenceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FindSequenceToolStripMenuItem As ToolStripMenuItem
End Class
