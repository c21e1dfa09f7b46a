<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Fractalseq
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBox148 As TextBox
    Friend WithEvents TextBox128 As TextBox
    Friend WithEvents TextBox108 As TextBox
    Friend WithEvents TextBox147 As TextBox
    Friend WithEvents TextBox127 As TextBox
    Friend WithEvents TextBox107 As TextBox
    Friend WithEvents TextBox146 As TextBox
    Friend WithEvents TextBox126 As TextBox
    Friend WithEvents TextBox106 As TextBox
    Friend WithEvents TextBox145 As TextBox
    Friend WithEvents TextBox125 As TextBox
    Friend WithEvents TextBox105 As TextBox
    Friend WithEvents TextBox144 As TextBox
    Friend WithEvents TextBox124 As TextBox
    Friend WithEvents TextBox104 As TextBox
    Friend WithEvents TextBox143 As TextBox
    Friend WithEvents TextBox123 As TextBox
    Friend WithEvents TextBox103 As TextBox
    Friend WithEvents TextBox142 As TextBox
    Friend WithEvents TextBox122 As TextBox
    Friend WithEvents TextBox102 As TextBox
    Friend WithEvents TextBox141 As TextBox
    Friend WithEvents TextBox121 As TextBox
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox140 As TextBox
    Friend WithEvents TextBox120 As TextBox
    Friend WithEvents TextBox100 As TextBox
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents Button6 As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents CheckBox109 As CheckBox
    Friend WithEvents CheckBox108 As CheckBox
    Friend WithEvents CheckBox107 As CheckBox
    Friend WithEvents CheckBox106 As CheckBox
    Friend WithEvents CheckBox105 As CheckBox
    Friend WithEvents CheckBox104 As CheckBox
    Friend WithEvents CheckBox103 As CheckBox
    Friend WithEvents CheckBox102 As CheckBox
    Friend WithEvents CheckBox101 As CheckBox
    Friend WithEvents CheckBox100 As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Button5 As Button
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TrackBar3 As TrackBar
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton

    ''' <summary>
    ''' None of these fields has an initializer. The Long and Integer ones start at 0 and the Double
    ''' ones at 0.0 until some code assigns them.
    ''' </summary>
    Public timeonnote As Long
    Public m As Integer
    Public mand As Double
    Public re As Double
    Public im As Double
    Public xc As Double
    Public yc As Double
    ''' <summary>
    ''' Private, unlike its neighbours, so only members of Fractalseq can read or write it. Because
    ''' the class is Partial, that includes every part of Fractalseq in other files.
    ''' </summary>
    Private divi As Double
    Public notestart As Integer
    Public notelast As Integer
    Public looop As Integer

    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is ReDim'd or assigned. Indexing
    ''' it or reading its Length before then throws a NullReferenceException.
    ''' </summary>
    Public seqtime() As String
    Public millisecond11 As Long

End Class
