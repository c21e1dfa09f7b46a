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

    ''' <summary>
    ''' Notes from Point: iterates z = z^2 + c sixteen times from z = 0, with c = (xc, yc) from
    ''' TextBox3 and TextBox4. Each step's |z| (0 once the orbit passes 2 and starts again) picks a
    ''' note from notestart, frmMain's base note, to notelast, two octaves higher; the note then
    ''' rises to the next semitone that the scale boxes allow. The notes go into TextBox100-115.
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        xc = TextBox3.Text
        yc = TextBox4.Text
        notestart = CInt(frmMain.TextBox1.Text)
        notelast = notestart + 24
        divi = (notelast - notestart) / 2
        re = 0
        im = 0
        For k = 0 To 15
            Dim re2 As Double = re * re - im * im + xc
            im = 2 * re * im + yc
            re = re2
            mand = Math.Sqrt(re * re + im * im)
            If mand > 2 Then re = 0 : im = 0 : mand = 0
            Dim note As Integer = notestart + CInt(mand * divi)
            For rise = 0 To 11
                If CType(GroupBox4.Controls("CheckBox" & (60 + (note + rise - notestart) Mod 12)), CheckBox).Checked Then note += rise : Exit For
            Next
            GroupBox6.Controls("TextBox" & (100 + k)).Text = note
        Next
    End Sub

    ''' <summary>
    ''' Notes from Fractal: the centre of the fractal view becomes the point.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        TextBox3.Text = Form1.TextBox1.Text
        TextBox4.Text = Form1.TextBox2.Text
        Button30_Click(sender, e)
    End Sub

    ' Sends note-on (velocity from frmMain) or note-off (velocity 0) for step looop \ 2.
    Private Sub SendStep(velocity As Integer)
        nn = GroupBox6.Controls("TextBox" & (100 + looop \ 2)).Text
        mshstr = "9" & Hex(frmMain.TrackBar3.Value) & Hex(nn).PadLeft(2, "0"c) & Hex(velocity)
        MidiSendShort(mshstr)
    End Sub

    Private Function Now1970() As Long
        Return (DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds
    End Function

    ''' <summary>
    ''' Play: step k sounds for its duration (TextBox120 + k, seconds), then rests for its gap
    ''' (TextBox140 + k). looop counts the halves of steps, even while a note sounds, odd in its
    ''' gap; timeonnote holds when the current half began.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Timer1.Enabled Then Exit Sub
        looop = 0
        SendStep(frmMain.TrackBar1.Value)
        timeonnote = Now1970()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim half As Double = GroupBox6.Controls("TextBox" & (If(looop Mod 2 = 0, 120, 140) + looop \ 2)).Text
        If Now1970() - timeonnote < half * 1000 Then Exit Sub
        If looop Mod 2 = 0 Then SendStep(0)
        looop = looop + 1
        timeonnote = Now1970()
        If looop = 32 Then
            If Not CheckBox1.Checked Then Timer1.Stop() : Exit Sub
            looop = 0
        End If
        If looop Mod 2 = 0 Then SendStep(frmMain.TrackBar1.Value)
    End Sub

    ''' <summary>
    ''' Stop: ends playback, silencing the note that sounds.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not Timer1.Enabled Then Exit Sub
        Timer1.Stop()
        If looop Mod 2 = 0 Then SendStep(0)
    End Sub

    ''' <summary>
    ''' Save: one line a step, note, duration and gap separated by commas.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim savefile1 As New SaveFileDialog
        savefile1.Filter = ("Sequences (*.txt)|*.txt|All files (*.*)|*.*")
        If savefile1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim steps(15) As String
            For k = 0 To 15
                steps(k) = GroupBox6.Controls("TextBox" & (100 + k)).Text & "," & GroupBox6.Controls("TextBox" & (120 + k)).Text & "," & GroupBox6.Controls("TextBox" & (140 + k)).Text
            Next
            IO.File.WriteAllLines(savefile1.FileName, steps)
        End If
    End Sub

    ''' <summary>
    ''' Load: reads the steps that Save writes.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim openfile1 As New OpenFileDialog
        openfile1.Filter = ("Sequences (*.txt)|*.txt|All files (*.*)|*.*")
        If openfile1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim steps() As String = IO.File.ReadAllLines(openfile1.FileName)
            For k = 0 To Math.Min(15, steps.Length - 1)
                Dim parts() As String = steps(k).Split(","c)
                GroupBox6.Controls("TextBox" & (100 + k)).Text = parts(0)
                GroupBox6.Controls("TextBox" & (120 + k)).Text = parts(1)
                GroupBox6.Controls("TextBox" & (140 + k)).Text = parts(2)
            Next
        End If
    End Sub

End Class
