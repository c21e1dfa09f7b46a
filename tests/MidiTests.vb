''' <summary>
''' frmMain through its handlers and MidiInOut, with the winmm stand-in loaded: the
''' stand-in reads MIDI In from FRACTAL1_MIDI_IN and writes MIDI Out to FRACTAL1_MIDI_OUT.
''' </summary>
Public Class MidiTests

    ''' <summary>
    ''' Opens frmMain from Form1's Settings menu item only when it is not already showing, then
    ''' pumps 100 ms so its load handler can fill the device lists before the caller looks at them.
    ''' </summary>
    Private Function Midi() As frmMain
        If Not Forms.frmMain.Visible Then Forms.Form1.SettingsToolStripMenuItem.PerformClick() : Pump(100)
        Return Forms.frmMain
    End Function

    ''' <summary>
    ''' Each line of the MIDI Out file is one sent message, written as two-digit hex bytes separated
    ''' by spaces.
    ''' </summary>
    Private Function Sent() As String()
        Return File.ReadAllLines(OutFile)
    End Function

    ''' <summary>
    ''' The 400 ms pump after appending is what lets the MIDI In side pick up the new lines and
    ''' frmMain handle them, so checks must come after this returns.
    ''' </summary>
    Private Sub Receive(ParamArray lines As String())
        File.AppendAllLines(InFile, lines)
        Pump(400)
    End Sub

    ''' <summary>
    ''' The file-backed In and Out devices are expected at index 0 of each list and already
    ''' selected.
    ''' </summary>
    Public Sub LoadListsTheDevices()
        Dim m = Midi()
        Check(m.Visible, "Midi > Settings shows frmMain")
        Same("Stand-in MIDI In (file)", m.InCombo.Items(0), "MIDI In device")
        Same("Stand-in MIDI Out (file)", m.OutCombo.Items(0), "MIDI Out device")
        Same(0, m.InCombo.SelectedIndex, "chosen In") : Same(0, m.OutCombo.SelectedIndex, "chosen Out")
    End Sub

    Public Sub OpenAndCloseLogTheirPorts()
        Dim m = OpenedMidi()
        Check(m.TxtMidi.Text.Contains("MIDI IN Open") AndAlso m.TxtMidi.Text.Contains("MIDI OUT Open"), "open lines in " & m.TxtMidi.Text)
        Check(MidiOpenIn AndAlso MidiOpenOut AndAlso Not m.InCombo.Enabled, "ports open, devices locked")
        m.cmdCloseMidi.PerformClick()
        Check(m.TxtMidi.Text.Contains("MIDI IN Close") AndAlso m.TxtMidi.Text.Contains("MIDI OUT Close"), "close lines")
        Check(Not MidiOpenIn AndAlso Not MidiOpenOut AndAlso m.InCombo.Enabled, "ports closed, devices free")
    End Sub

    Public Sub KeyButtonsSendNoteOnAndOff()
        Dim m = OpenedMidi()
        ' With channel slider 2, velocity 100 and base note 60, Button10 sends 0x90+2=0x92, note
        ' 0x3C, velocity 0x64, and its release sends the same note with velocity 00.
        m.TrackBar3.Value = 2 : m.TrackBar1.Value = 100 : m.TextBox1.Text = "60"
        Raise(m.Button10, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(m.Button10, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' Button4 plays 83 (0x53), 23 above the base note, and is never released here.
        Raise(m.Button4, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' Channel 0 and velocity 80 are restored because later tests expect "90 .. 50" messages.
        m.TrackBar3.Value = 0 : m.TrackBar1.Value = 80
        Same("92 3C 64|92 3C 00|92 53 64", String.Join("|", Sent()), "notes sent")
        m.cmdCloseMidi.PerformClick()
    End Sub

    Public Sub PCKeysPlayWhileButton25HasFocus()
        Dim m = OpenedMidi()
        ' The second Z key-down is treated as a held key's repeat and sends nothing; Z plays 60
        ' and M plays 71 (0x47).
        Raise(m.Button25, "OnKeyDown", New KeyEventArgs(Keys.Z))
        Raise(m.Button25, "OnKeyDown", New KeyEventArgs(Keys.Z))
        Raise(m.Button25, "OnKeyUp", New KeyEventArgs(Keys.Z))
        Raise(m.Button25, "OnKeyDown", New KeyEventArgs(Keys.M))
        ' Q is expected to send nothing, since only three messages are checked.
        Raise(m.Button25, "OnKeyDown", New KeyEventArgs(Keys.Q))
        Same("90 3C 50|90 3C 00|90 47 50", String.Join("|", Sent()), "notes sent, a held key's repeat not again")
        m.cmdCloseMidi.PerformClick()
    End Sub

    Public Sub MonitorShowsControllersAndProgramsAndPassesThemOn()
        Dim m = OpenedMidi()
        ' Check5 turns on the monitor lines; status B0 is part 1, and C1 is part 2 with program
        ' byte 0 shown as 1.
        m.Check5.Checked = True
        Receive("B0 07 64", "B3 01 10", "C1 00", "90 3C 40")
        m.Check5.Checked = False
        Check(m.TxtMidi.Text.Contains("Part: 1 CC: 7 Value: 100"), "the controller line in " & m.TxtMidi.Text)
        Check(m.TxtMidi.Text.Contains("Part: 2 Program Change:  1"), "the program line")
        ' CC 1 is received but gets no monitor line, yet it is still passed through to MIDI Out.
        Check(Not m.TxtMidi.Text.Contains("CC: 1 "), "no line for an unlisted controller")
        Same("B0 07 64|B3 01 10|C1 00|90 3C 40", String.Join("|", Sent()), "messages passed through")
        Check(m.Text.Contains("InCount:  4"), "the counts in the title " & m.Text)
        m.cmdCloseMidi.PerformClick()
    End Sub

    Public Sub SysexIsListedAndPassedOn()
        Dim m = OpenedMidi()
        ' Check4 decides whether a received sysex is passed on, and Check2 shows its hex bytes;
        ' the list keeps both messages, 6 + 4 = 10 bytes.
        m.Check4.Checked = True : m.Check2.Checked = True
        Receive("F0 7E 7F 09 01 F7")
        m.Check4.Checked = False
        Receive("F0 43 10 F7")
        m.CmdShow.PerformClick()
        Check(m.TxtMidi.Text.Contains("Total Messages:  2     Total Bytes:  10"), "the totals in " & m.TxtMidi.Text)
        ' Listed bytes have no leading zero, so 09 01 shows as "9 1".
        Check(m.TxtMidi.Text.Contains("F0 7E 7F 9 1 F7"), "the first message's bytes")
        Check(m.TxtMidi.Text.Contains("F0 43 10 F7"), "the second message's bytes")
        Same("F0 7E 7F 09 01 F7", String.Join("|", Sent()), "only the first passed on")
        m.Check2.Checked = False
        m.TxtMidi.Text = ""
        m.CmdShow.PerformClick()
        Check(m.TxtMidi.Text.Contains("Bytes this message:  6") AndAlso Not m.TxtMidi.Text.Contains("F0 7E"), "sysex bytes hidden without Show HEX")
        ' Show HEX is turned back on so later runs start from the same state.
        m.Check2.Checked = True
        m.cmdCloseMidi.PerformClick()
    End Sub

    Public Sub ClosingTheWindowClosesThePorts()
        Dim m = OpenedMidi()
        m.Close()
        Check(Not MidiOpenIn AndAlso Not MidiOpenOut, "ports closed")
    End Sub

End Class
