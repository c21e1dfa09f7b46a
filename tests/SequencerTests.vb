''' <summary>
''' Fractalseq's scales, taps, notes, play, save and load, frmMain's 16-note recording and
''' Form1's CheckBox100.
''' </summary>
Public Class SequencerTests

    ''' <summary>
    ''' Fractalseq's default instance, opened once in the constructor; the runner makes one instance
    ''' of this class for all its tests, so state left in the boxes carries from test to test.
    ''' </summary>
    Private ReadOnly s As Fractalseq

    Public Sub New()
        Forms.Form1.FractalSequencerToolStripMenuItem.PerformClick()
        s = Forms.Fractalseq
        Pump(100)
    End Sub

    ''' <summary>
    ''' Searches nested controls by name; indexing fails if no such TextBox exists. Boxes 100–115
    ''' hold notes, 120–135 durations and 140–155 gaps.
    ''' </summary>
    Private Function Box(number As Integer) As TextBox
        Return CType(s.Controls.Find("TextBox" & number, True)(0), TextBox)
    End Function

    Private Function Scale() As String
        ' CheckBox60 to CheckBox71 give one character per semitone, "x" when checked.
        Return String.Concat(Enumerable.Range(60, 12).Select(Function(n) If(CType(s.Controls.Find("CheckBox" & n, True)(0), CheckBox).Checked, "x", "-")))
    End Function

    Private Function Notes() As Integer()
        ' CInt throws if any note box is empty or not a number.
        Return Enumerable.Range(100, 16).Select(Function(n) CInt(Box(n).Text)).ToArray()
    End Function

    Public Sub ChoosingAScaleSetsItsBoxes()
        Same(39, s.ComboBox2.Items.Count, "scales listed")
        s.ComboBox2.SelectedItem = "Major"
        Same("x-x-xx-x-x-x", Scale(), "Major")
        s.ComboBox2.SelectedItem = "Lydian Minor"
        Same("x-x-xxx-x-x-", Scale(), "Lydian Minor")
        s.ComboBox2.SelectedItem = "Hirajoshi"
        Same("x---xx---x-x", Scale(), "Hirajoshi")
        For Each name In {"Mohammedan", "Neopolitan Major", "Hungarian Major"}
            ' Resetting to Major before each name shows that the scale wrote its own boxes rather
            ' than leaving Major's pattern.
            s.ComboBox2.SelectedItem = "Major"
            s.ComboBox2.SelectedItem = name
            Check(Scale() <> "x-x-xx-x-x-x", name & " sets its own boxes")
        Next
    End Sub

    Public Sub QuantiseSnapsAndScales()
        Box(120).Text = "0.37" : Box(155).Text = "0.6"
        s.TextBox5.Text = "0.25" : s.TextBox6.Text = "1.5"
        s.Button5.PerformClick()
        ' 0.37 snaps to the nearest 0.25 step, giving 0.25, and 0.25 × 1.5 = 0.375 shows as 0.38;
        ' likewise 0.6 gives 0.5 × 1.5 = 0.75.
        Same("0.38", Box(120).Text, "0.37 on a 0.25 step times 1.5")
        Same("0.75", Box(155).Text, "0.6 on a 0.25 step times 1.5")
        ' The multiplier goes back to 1 for later tests.
        s.TextBox6.Text = "1"
    End Sub

    Public Sub TapsPlayTheNotesAndFillDurationsAndGaps()
        OpenedMidi()
        For k = 100 To 115 : Box(k).Text = CStr(60 + k - 100) : Next
        ' Note 5 is set to check that notes below 16 are still written as two hex digits.
        Box(100).Text = "5"
        s.CheckBox3.Checked = True
        ' Odd presses are mouse-downs after a 30 ms wait, which becomes a gap, and even presses
        ' are mouse-ups after 60 ms, which becomes a duration.
        For press = 1 To 33
            Dim args As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            Threading.Thread.Sleep(If(press Mod 2 = 1, 30, 60))
            Raise(s.Button6, If(press Mod 2 = 1, "OnMouseDown", "OnMouseUp"), args)
        Next
        Check(Not s.CheckBox3.Checked, "recording ended")
        Check(Messages.Contains("16 Note Sequence Recorded"), "the end message")
        Dim duration = CDbl(Box(120).Text), gap = CDbl(Box(155).Text)
        Check(duration >= 0.05 AndAlso duration < 0.5, "a duration of about 60 ms, not " & duration)
        Check(gap >= 0.02 AndAlso gap < 0.5, "a gap of about 30 ms, not " & gap)
        Dim sent = File.ReadAllLines(OutFile)
        Same("90 05 50|90 05 00|90 3D 50", String.Join("|", sent.Take(3)), "the first notes played, in two hex digits")
        ' Index 30 is the sixteenth note-on, 60+15 = 75 = 0x4B, since each note adds an on and an
        ' off line.
        Same("90 4B 50", sent(30), "the last note played")
        Same("80 7F 00", sent.Last(), "all notes off, in hex")
        Check(sent.Contains("80 0A 00"), "note 10 off in two hex digits")
        Forms.frmMain.cmdCloseMidi.PerformClick()
    End Sub

    Public Sub NotesFromAPointStayInRangeAndScale()
        ' The base note 48 only matters while Button30 runs; it is restored to 60 straight after.
        Forms.frmMain.TextBox1.Text = "48"
        s.ComboBox2.SelectedItem = "Pentatonic"
        s.TextBox3.Text = "0.3" : s.TextBox4.Text = "0.5"
        s.Button30.PerformClick()
        Forms.frmMain.TextBox1.Text = "60"
        Dim played = Notes()
        Check(played.All(Function(n) n >= 48 AndAlso n <= 72), "notes from 48 to 72: " & String.Join(" ", played))
        ' Pentatonic allows offsets 0, 2, 4, 7 and 9 above the base note, within two octaves.
        Check(played.All(Function(n) {0, 2, 4, 7, 9}.Contains((n - 48) Mod 12)), "notes in the scale: " & String.Join(" ", played))
        Check(played.Distinct().Count() > 2, "an orbit that moves: " & String.Join(" ", played))
    End Sub

    Public Sub Button27TakesTheFractalsCentre()
        Forms.Form1.TextBox1.Text = "0.3" : Forms.Form1.TextBox2.Text = "0.5"
        s.ComboBox2.SelectedItem = "Pentatonic"
        s.TextBox3.Text = "0" : s.TextBox4.Text = "0"
        s.Button27.PerformClick()
        Same("0.3", s.TextBox3.Text, "x") : Same("0.5", s.TextBox4.Text, "y")
        Dim fromCentre = Notes()
        s.Button30.PerformClick()
        ' The same point giving the same notes shows that the notes depend only on the point and
        ' the scale.
        Same(String.Join(" ", Notes()), String.Join(" ", fromCentre), "the same notes as from the point")
    End Sub

    Public Sub DragZoomWithCheckBox100MakesNotes()
        Dim f = Forms.Form1
        ' The view is reset to x −2..1 and y −1.5..1.5 and drawn before dragging, so the zoom
        ' starts from a known place.
        f.TrackBar1.Value = 256
        f.Txtxmin1.Text = "-2" : f.txtxmax1.Text = "1" : f.txtymin1.Text = "-1.5" : f.txtymax1.Text = "1.5"
        f.Button1.PerformClick()
        s.Hide()
        ' Zeroing the notes first means that a result of 60 or more can only come from the drag.
        For k = 100 To 115 : Box(k).Text = "0" : Next
        f.CheckBox100.Checked = True
        ' Dragging from (64,64) to (128,128) with CheckBox100 checked zooms, shows the sequencer
        ' and copies the new centre into TextBox3.
        Raise(f.PictureBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 64, 64, 0))
        Raise(f.PictureBox1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 128, 128, 0))
        f.CheckBox100.Checked = False
        Check(s.Visible, "the sequencer shown")
        Same(f.TextBox1.Text, s.TextBox3.Text, "the new centre taken")
        Check(Notes().All(Function(n) n >= 60), "sixteen notes made")
    End Sub

    Public Sub PlayWritesTheStepsInOrderAndEnds()
        OpenedMidi()
        For k = 0 To 15
            ' Each step lasts 0.03 s with a 0.01 s gap, so the 16 steps end well within the 10 s
            ' wait.
            Box(100 + k).Text = CStr(60 + k) : Box(120 + k).Text = "0.03" : Box(140 + k).Text = "0.01"
        Next
        s.CheckBox1.Checked = False
        s.Button1.PerformClick()
        Dim until = DateTime.Now.AddSeconds(10)
        While s.Timer1.Enabled AndAlso DateTime.Now < until : Pump(50) : End While
        Check(Not s.Timer1.Enabled, "playback ended")
        ' Hex gives two digits here only because notes 60 to 75 are all at least 16.
        Dim expected = Enumerable.Range(60, 16).SelectMany(Function(n) {"90 " & Hex(n) & " 50", "90 " & Hex(n) & " 00"})
        Same(String.Join("|", expected), String.Join("|", File.ReadAllLines(OutFile)), "steps played")
        Forms.frmMain.cmdCloseMidi.PerformClick()
    End Sub

    Public Sub StopSilencesTheSoundingNote()
        OpenedMidi()
        Box(100).Text = "64" : Box(120).Text = "5"
        s.Button1.PerformClick()
        Pump(100)
        s.Button2.PerformClick()
        Check(Not s.Timer1.Enabled, "playback stopped")
        Same("90 40 50|90 40 00", String.Join("|", File.ReadAllLines(OutFile)), "note on, then off at Stop")
        Box(120).Text = "0.5"
        Forms.frmMain.cmdCloseMidi.PerformClick()
    End Sub

    Public Sub SaveThenLoadGivesBackTheSteps()
        For k = 0 To 15
            ' k/10 gives durations 0, 0.1, … 1.5, so the first saved line is "50,0,0.25": note,
            ' duration and gap.
            Box(100 + k).Text = CStr(50 + k) : Box(120 + k).Text = CStr(k / 10) : Box(140 + k).Text = "0.25"
        Next
        Dim name = TempFile("steps.txt")
        File.Delete(name)
        ' The runner's timer types this name into the save and open dialogs; setting it back to
        ' Nothing makes later dialogs cancel.
        FileAnswer = name
        s.Button3.PerformClick()
        Same("50,0,0.25", File.ReadAllLines(name)(0), "the first line")
        For k = 0 To 15 : Box(100 + k).Text = "" : Box(120 + k).Text = "" : Box(140 + k).Text = "" : Next
        s.Button4.PerformClick()
        FileAnswer = Nothing
        Same("65", Box(115).Text, "last note") : Same("1.5", Box(135).Text, "last duration") : Same("0.25", Box(155).Text, "last gap")
    End Sub

    Public Sub FrmMainRecordsSixteenNotesIntoTheSequencer()
        Dim m = OpenedMidi()
        m.CheckBox2.Checked = True
        For k = 0 To 15
            ' Cycling Button10, 11 and 12 records 60, 61, 62, and recording ends by itself after
            ' 16 notes.
            Dim key = {m.Button10, m.Button11, m.Button12}(k Mod 3)
            Raise(key, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Raise(key, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Next
        Check(Not m.CheckBox2.Checked, "recording ended")
        Same("60 61 62 60 61 62 60 61 62 60 61 62 60 61 62 60", String.Join(" ", Notes()), "the recorded notes")
        m.cmdCloseMidi.PerformClick()
    End Sub

    Public Sub CloseMenuClosesThePortsAndTheProgram()
        OpenedMidi()
        Dim f = Forms.Form1
        ' This test disposes Form1, so it is written last in this class.
        f.CloseToolStripMenuItem1.PerformClick()
        Check(Not MidiOpenIn AndAlso Not MidiOpenOut, "ports closed")
        Check(f.IsDisposed, "the main window closed")
    End Sub

End Class
