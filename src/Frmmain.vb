' Runs a MIDI in/out test window. The buttons open and close the ports through OpenMidiPort and
' CloseMidiPort. Load sizes the shared header and sysex buffers by Windows version. A timer moves
' LastCount through the InMsg/InParam1 ring until it reaches InCount, printing controller and
' program-change lines, and CmdShow dumps the stored sysex bytes from SyxString as hex. Two
' octaves of on-screen buttons and one octave of computer keys send note-on strings through
' MidiSendShort, relative to the base note in TextBox1. While CheckBox2 is ticked, seqnote records
' each played note into nnote through the shared nn and seqnote1, and after 16 notes it copies
' them to Fractalseq.
Option Explicit On
Friend Class frmMain


	Private Sub cmdCloseMidi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCloseMidi.Click

        'Close open midi ports and free used buffer memory
        '

        CloseMidiPort()

    End Sub


	Private Sub cmdOpenMidi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpenMidi.Click

        ' Open the midi ports and allocate required buffer memory
        '
        ' Only clear search and selection area on opening a NEW midi port

        If Not MidiOpenIn Or Not MidiOpenOut Then TxtMidi.Text = ""

        ' The log is cleared only when at least one of the two ports is still closed. When both
        ' flags are already True, the text is kept, but OpenMidiPort is still called.
        OpenMidiPort()

    End Sub


    ''' <summary>
    ''' Writes a report of every stored incoming message to TxtMidi. Each InVector entry marks a
    ''' slice of the shared SyxString array by SyxStart and SyxLength, and that slice is printed as
    ''' space-separated hex.
    ''' </summary>
    Private Sub CmdShow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdShow.Click

        Dim PasteBuffer As String
        Dim XBuffer As String
        Dim InfoBuffer As String
        Dim i, q As Integer
        Dim index As Integer

        ' The totals line is always appended, even when nothing has arrived; the method then exits
        ' at once for a zero count.
        TxtMidi.Text = TxtMidi.Text & "Total Messages: " & Str(InCount) & "     Total Bytes: " & Str(SyxCount) & vbCrLf
        If InCount = 0 Then Exit Sub
        ' Clear buffers
        InfoBuffer = ""
        '
        ' Build output strings
        '
        For q = 1 To InCount
            ' Entries with no bytes print nothing at all, not even their header line, and jump
            ' straight to the next q.
            If InVector(q).SyxLength = 0 Then GoTo Pass
            PasteBuffer = "Message: " & Str(q) & "   Bytes this message: " & Str(InVector(q).SyxLength) & "   HdrCount: " & Str(InVector(q).HdrCount)
            ' Each byte comes from SyxString at SyxStart + i. Hex writes no leading zero, so bytes
            ' F0 41 07 become "F0 41 7 ".
            XBuffer = ""
            ' Store data array in buffer
            For i = 0 To InVector(q).SyxLength - 1
                ' calculate index to syxArray
                index = InVector(q).SyxStart + i
                ' Add to XBuffer each element of the i-th block
                XBuffer = XBuffer & Hex(SyxString(index)) & " "
            Next i
            ' Dumps that begin with F0 are printed only when Check2 is ticked; any other dump is
            ' always printed. For example, "F0 7E ..." is hidden with Check2 clear, while "B0 7
            ' ..." is shown.
            If Check2.CheckState = System.Windows.Forms.CheckState.Checked Or (Mid(XBuffer, 1, 2) <> "F0") Then
                PasteBuffer = PasteBuffer & vbCrLf & XBuffer
            End If
            ' Populate Text control
            TxtMidi.Text = TxtMidi.Text & PasteBuffer & vbCrLf
            ' Add to Paste buffer if required
            If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then InfoBuffer = InfoBuffer & XBuffer
            ' Yields to the message loop on each message so the window stays responsive while long
            ' logs are built.
            System.Windows.Forms.Application.DoEvents()
            ' The loop stops once the last byte handled is the final stored one (SyxCount - 1),
            ' even if q has not yet reached InCount.
            If index = SyxCount - 1 Then Exit For
pass:
        Next q
        ' Copy To clipboard
        If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then My.Computer.Clipboard.SetText(InfoBuffer)

    End Sub


    ''' <summary>
    ''' Centres the form on the primary screen's working area, picks buffer sizes for the running
    ''' Windows version, allocates the shared buffers, resets the port flags and copies the checkbox
    ''' states into the global flags.
    ''' </summary>
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim q As Integer
        Dim OsCode As Integer
        'Position screen to center of should work for single or dual screens
        Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
        Me.Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)

        ' Every NT-based Windows takes the first branch.
        OsCode = CInt(Environment.OSVersion.Platform())

        ' Adjust array sizings and program name to reflect OS platform and capabilities
        SYXSIZE = SYXSIZE95
        ' The Windows 95/98 sizes are set first as defaults; the NT branch below replaces them.
        NUMHDRS = NUMHDRS95
        ' Assume we are using XP or Vista if not WIn 95 or 98

        If OsCode = PlatformID.Win32NT Then
            Me.Text = "Midi for XP/Vista"
            ' On NT the sysex buffers are 512 bytes each, with 2 headers.
            SYXSIZE = 512
            NUMHDRS = 2
            ' Ref for Win 7 and 8
            If Environment.OSVersion.Version.Major > 5 Then
                Me.Text = "Midi for Windows 10 , Windows 8 and Windows 7"
                ' A major version above 5 raises the header count to 99 and keeps the 512-byte
                ' buffers.
                NUMHDRS = 99
            End If
        Else
            Me.Text = "Midi for Windows 95/98"
            SYXSIZE = SYXSIZE95
            NUMHDRS = NUMHDRS95
        End If

        ' ReDim gives indices 0 to NUMHDRS, so there are NUMHDRS + 1 entries. With NUMHDRS 99,
        ' that is 100 headers and 100 data blocks.
        ReDim mHdrs(NUMHDRS)
        ReDim mHdrData(NUMHDRS)
        ' Redimension needed array sizes
        For q = 0 To NUMHDRS
            ' Each data block gets indices 0 to SYXSIZE - 1, which is SYXSIZE bytes. For example,
            ' 100 blocks of 512 bytes on the newer branch.
            ReDim mHdrData(q).SyxData(SYXSIZE - 1)
        Next
        ' SyxString gets indices 0 to 61000 + SYXSIZE. With SYXSIZE 512, that is 61513 bytes for
        ' incoming sysex data.
        ReDim SyxString(61000 + SYXSIZE)
        ' All three flags start False, so the first Open click clears the log and no buffers count
        ' as allocated.
        MidiOpenIn = False
        MidiOpenOut = False
        MidiAlloc = False

        ' Initialize media controls
        TrackMidi = Check3.Checked
        ' The flags are copied from the checkboxes here so they match the UI before any
        ' CheckedChanged event fires.
        PassSysex = Check4.Checked
        ' Called only after every array above is sized.
        SetMidiDevice()

    End Sub


    ''' <summary>
    ''' Closing the window runs the same close routine as the Close button, so the ports are
    ''' released on exit.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        CloseMidiPort()

    End Sub


    Private Sub InCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InCombo.SelectedIndexChanged

        ' Stores the zero-based list position; with nothing selected, SelectedIndex is -1.
        mDevIn = InCombo.SelectedIndex

    End Sub


    Private Sub OutCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OutCombo.SelectedIndexChanged

        mDevOut = OutCombo.SelectedIndex

    End Sub


    ''' <summary>
    ''' Polls for new incoming messages. LastCount trails InCount, and each tick advances it one
    ''' slot at a time until the two are equal, printing each slot it passes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        ' Check if buffers need to be scanned
        '
        If LastCount = InCount Then Exit Sub

        ' Several messages may arrive between ticks; this loop handles them all in one tick.
        While LastCount <> InCount
            LastCount = LastCount + 1
            ' The ring runs from 0 to MAXMSG, so after slot MAXMSG the index wraps to 0 rather
            ' than going to MAXMSG + 1.
            If LastCount = MAXMSG + 1 Then LastCount = 0
            ' A sys-ex message shows only the count of headers that came back out of turn, if any
            If InMsg(LastCount) = MM_MIM_LONGDATA Then
                ' mssg only if errflag is > 0
                If ErrFlag > 0 Then TxtMidi.Text = TxtMidi.Text & "Errflag: " & Str(ErrFlag) & vbCrLf

            Else
                ' Else we have a normal message
                Dim temp As Short
                Dim Literal As Short
                Dim HexString, MsBuff As String
                '
                temp = CShort(InParam1(LastCount) And &HFF) 'Status byte
                '
                If (temp > &H9F) Then

                    ' Only status bytes of &HA0 and above reach this branch, so note-off (&H8n)
                    ' and note-on (&H9n) messages are never printed here.
                    Dim MyNote, MidiChannel As Short
                    ' The low nibble is the channel, shown from 1. For example, status &HB3 gives
                    ' Part 4.
                    MidiChannel = CShort(1 + (temp And &HF)) ' Channel from 1 Low Nibble
                    HexString = ""
                    '
                    ' Param 1 Byte0 = Midi Status, Byte1 = first data byte
                    '           Byte2 = second data byte
                    '
                    Literal = CShort((InParam1(LastCount) And &HFF00FF00) / &H100) 'Shift data byte right
                    ' Only the high nibble picks the case, so all 16 channels of a message type
                    ' share one branch.
                    Select Case temp And &HF0
                        Case &HB0
                            Select Case Literal
                                ' Only these controller numbers are printed; any other controller
                                ' leaves HexString empty and prints nothing.
                                Case 0, 5, 7, 10, 32, 71 To 74, 91 To 94 'pass selected ctrls
                                    ' The second data byte gives the value. For &H7F07B0, the mask
                                    ' leaves &H7F0000, and dividing by &H10000 gives 127, shown as
                                    ' "CC: 7 Value: 127".
                                    MyNote = CShort((InParam1(LastCount) And &HFF0000) / &H10000) 'Shift second data byte
                                    HexString = "Part:" & Str(MidiChannel) & " CC:" & Str(Literal) & " Value:" & Str(MyNote)
                                Case Else

                            End Select

                        Case &HC0
                            ' Programs are shown counted from 1, so a data byte of 0 prints as
                            ' "Program Change: 1".
                            HexString = "Part:" & Str(MidiChannel) & " Program Change: " & Str(Literal + 1)

                        ' Status &HEn adds no text. &HAn, &HDn and &HFn have no case at all, so
                        ' they also print nothing.
                        Case &HE0

                    End Select
                    ' An empty string suppresses the line, and Check5 decides whether non-empty
                    ' lines are shown.
                    MsBuff = HexString
                    ' Add to Text Box if required by user
                    If MsBuff <> "" And Check5.Checked Then TxtMidi.Text = TxtMidi.Text & MsBuff & vbCrLf
                End If

            End If ' End of not error if
        End While

        ' This overwrites the version-specific title set in Load with live counters, whenever a
        ' tick finds new messages.
        Text = "SYSEX Bytes Received: " & Str(SyxCount) & "  InCount: " & Str(InCount) & "  MoreData:  " & Str(MoreData)
        ' Yields after the batch so the title and text box repaint.
        System.Windows.Forms.Application.DoEvents()


    End Sub

    Private Sub Check4_CheckedChanged(sender As Object, e As EventArgs) Handles Check4.CheckedChanged
        ' Keeps PassSysex equal to the Check4 state.
        If Check4.Checked = False Then PassSysex = False Else PassSysex = True
    End Sub

    Private Sub Check3_CheckedChanged(sender As Object, e As EventArgs) Handles Check3.CheckedChanged
        ' Keeps TrackMidi equal to the Check3 state.
        If Check3.Checked = False Then TrackMidi = False Else TrackMidi = True
    End Sub

    Private Sub cmdTestTone_Click(sender As Object, e As EventArgs) Handles cmdTestTone.Click

        ' **********************************************************************************
        ' *  NOT USED  testing only
        ' Send a note via short messages ie  using midiOutShortMsg
        '
        ' Send Program change C011 ( C0 = PC, 11 = program #)
        MidiSendShort("C011")
        ' Send Note ON
        MidiSendShort("904840")
        ' The note sounds only during this pause, and the UI thread is blocked until it ends.
        Sleep(500)
        ' Send Note OFF (velocity 00)
        MidiSendShort("904800")
        ' ******************************

    End Sub

    Private Sub cmdGM_Click(sender As Object, e As EventArgs) Handles cmdGM.Click

        ' *******************************
        ' NOT USED testing only
        ' Send a GM Reset Command to MIDI-Out using a 6 byte sysex long message
        '
        Dim sBuffer As String = hexListToString("F0 7E 7F 09 01 F7")
        ' The buffer is SYXSIZE long, but only the first 6 bytes are filled and sent.
        Dim midibuff(SYXSIZE - 1) As Byte
        Dim q As Integer
        'Now send 6 byte sysex message via Long Midi Transfer
        For q = 0 To 5
            ' Mid counts from 1, hence q + 1. Each character's Asc code becomes one byte of the
            ' message.
            midibuff(q) = CByte(Asc(Mid(sBuffer, q + 1, 1)))
        Next
        ' The explicit count of 6 limits the send to the filled bytes rather than the whole
        ' buffer.
        MidiSendLong(midibuff, 6)

    End Sub

    Private Sub Check1_CheckedChanged(sender As Object, e As EventArgs) Handles Check1.CheckedChanged

    End Sub


    ''' <summary>
    ''' Any change, ticking or unticking, points recording back at slot 1 of nnote.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        seqnote1 = 1
    End Sub

    ''' <summary>
    ''' The pattern shared by all 24 button pairs. MouseDown sets nn to the TextBox1 base plus a
    ''' fixed offset (0 for this button), records it via seqnote, then sends a note-on. The channel
    ''' comes from TrackBar3 and the velocity from TrackBar1. Text that CInt cannot convert throws
    ''' here.
    ''' </summary>
    Private Sub Button10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseDown
        nn = CInt(TextBox1.Text)
        ' seqnote reads nn, so nn must be assigned before this call.
        seqnote()
        ' The status digit 9 is note-on and the channel nibble follows. With channel 0, base 60
        ' and velocity 100, this gives "9" & "0" & "3C" & "64" = "903C64".
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    ''' <summary>
    ''' The release rereads TextBox1, so it targets the base plus offset as it stands at release
    ''' time.
    ''' </summary>
    Private Sub Button10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseUp
        nn = CInt(TextBox1.Text)
        ' A note-on with velocity 0 ends the note. seqnote is not called here, so releases are
        ' never recorded.
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub


    ''' <summary>
    ''' Offset 1, one semitone above the base note; the same press/release pattern as Button10.
    ''' </summary>
    Private Sub Button11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseDown
        nn = CInt(TextBox1.Text) + 1
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button11_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseUp
        nn = CInt(TextBox1.Text) + 1
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub

    ''' <summary>
    ''' Offset 2. From here on, each button adds one more semitone, up to Button4 at 23.
    ''' </summary>
    Private Sub Button12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseDown
        nn = CInt(TextBox1.Text) + 2
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button12_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseUp
        nn = CInt(TextBox1.Text) + 2
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseDown
        nn = CInt(TextBox1.Text) + 3
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button13_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseUp
        nn = CInt(TextBox1.Text) + 3
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseDown
        nn = CInt(TextBox1.Text) + 4
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button14_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseUp
        nn = CInt(TextBox1.Text) + 4
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseDown
        nn = CInt(TextBox1.Text) + 5
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button15_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseUp
        nn = CInt(TextBox1.Text) + 5
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub
    Private Sub Button16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseDown
        nn = CInt(TextBox1.Text) + 6
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button16_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseUp
        nn = CInt(TextBox1.Text) + 6
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub

    ''' <summary>
    ''' Offset 7, seven semitones above the base.
    ''' </summary>
    Private Sub Button7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseDown
        nn = CInt(TextBox1.Text) + 7
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button7_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseUp
        nn = CInt(TextBox1.Text) + 7
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub


    Private Sub Button18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button18.MouseDown
        nn = CInt(TextBox1.Text) + 8
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button18_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button18.MouseUp
        nn = CInt(TextBox1.Text) + 8
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button19.MouseDown
        nn = CInt(TextBox1.Text) + 9
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button19_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button19.MouseUp
        nn = CInt(TextBox1.Text) + 9
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        nn = CInt(TextBox1.Text) + 10
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseUp
        nn = CInt(TextBox1.Text) + 10
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)
    End Sub

    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        nn = CInt(TextBox1.Text) + 11
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseUp
        nn = CInt(TextBox1.Text) + 11
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    ''' <summary>
    ''' Offset 12, exactly one octave above Button10.
    ''' </summary>
    Private Sub Button24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button24.MouseDown
        nn = CInt(TextBox1.Text) + 12
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button24_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button24.MouseUp
        nn = CInt(TextBox1.Text) + 12
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    ''' <summary>
    ''' Offset 13, one octave above Button11; the second octave repeats the first octave's offsets
    ''' plus 12.
    ''' </summary>
    Private Sub Button17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button17.MouseDown
        nn = CInt(TextBox1.Text) + 13
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button17_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button17.MouseUp
        nn = CInt(TextBox1.Text) + 13
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button23.MouseDown
        nn = CInt(TextBox1.Text) + 14
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button23.MouseUp
        nn = CInt(TextBox1.Text) + 14
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub


    ''' <summary>
    ''' Offset 15, one octave above Button13.
    ''' </summary>
    Private Sub Button8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseDown
        nn = CInt(TextBox1.Text) + 15
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button8_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseUp
        nn = CInt(TextBox1.Text) + 15
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button22.MouseDown
        nn = CInt(TextBox1.Text) + 16
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button22_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button22.MouseUp
        nn = CInt(TextBox1.Text) + 16
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button21.MouseDown
        nn = CInt(TextBox1.Text) + 17
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button21_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button21.MouseUp
        nn = CInt(TextBox1.Text) + 17
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    ''' <summary>
    ''' Offset 18, one octave above Button16.
    ''' </summary>
    Private Sub Button6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseDown
        nn = CInt(TextBox1.Text) + 18
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseUp
        nn = CInt(TextBox1.Text) + 18
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button20.MouseDown
        nn = CInt(TextBox1.Text) + 19
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button20_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button20.MouseUp
        nn = CInt(TextBox1.Text) + 19
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseDown
        nn = CInt(TextBox1.Text) + 20
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseUp
        nn = CInt(TextBox1.Text) + 20
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseDown
        nn = CInt(TextBox1.Text) + 21
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button9_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseUp
        nn = CInt(TextBox1.Text) + 21
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseDown
        nn = CInt(TextBox1.Text) + 22
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseUp
        nn = CInt(TextBox1.Text) + 22
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub

    ''' <summary>
    ''' Offset 23, the highest button, eleven semitones into the second octave.
    ''' </summary>
    Private Sub Button4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseDown
        nn = CInt(TextBox1.Text) + 23
        seqnote()
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
        MidiSendShort(mshstr)

    End Sub

    Private Sub Button4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseUp
        nn = CInt(TextBox1.Text) + 23
        mshstr = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(0)
        MidiSendShort(mshstr)

    End Sub
    ' Keys now held down: a held key's auto-repeat plays and records its note only once.
    Private heldKeys As New HashSet(Of Keys)
    ' KEY DOWN HANDLER
    Private Sub Button25_KeyDown(sender As Object, e As KeyEventArgs) Handles Button25.KeyDown
        ' Plays one octave from the computer keyboard while Button25 has focus. The bottom-row
        ' letters Z X C V B N M give offsets 0, 2, 4, 5, 7, 9 and 11. The home-row letters S D G H
        ' J give 1, 3, 6, 8 and 10, the same layout as the white and black keys of a piano octave.
        Dim MidiNote As String
        ' Add returns False when the key is already in the set, so Windows auto-repeat events end
        ' here. A held key therefore sounds and records its note only once.
        If Not heldKeys.Add(e.KeyCode) Then Exit Sub
        'Z = 90
        If e.KeyCode = Keys.Z Then
            ' Z is the base note itself; each branch below follows the same steps as the button
            ' MouseDown handlers.
            nn = CInt(TextBox1.Text)
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'S =
        If e.KeyCode = Keys.S Then
            ' S is the black key between Z and X, one semitone up.
            nn = CInt(TextBox1.Text) + 1
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'X=
        If e.KeyCode = Keys.X Then
            nn = CInt(TextBox1.Text) + 2
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'D=
        If e.KeyCode = Keys.D Then
            nn = CInt(TextBox1.Text) + 3
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'C
        If e.KeyCode = Keys.C Then
            nn = CInt(TextBox1.Text) + 4
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        ' V
        If e.KeyCode = Keys.V Then
            nn = CInt(TextBox1.Text) + 5
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'G
        If e.KeyCode = Keys.G Then
            ' G sits between V and B, at offset 6.
            nn = CInt(TextBox1.Text) + 6
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'B
        If e.KeyCode = Keys.B Then
            nn = CInt(TextBox1.Text) + 7
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'H
        If e.KeyCode = Keys.H Then
            nn = CInt(TextBox1.Text) + 8
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'N
        If e.KeyCode = Keys.N Then
            nn = CInt(TextBox1.Text) + 9
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'J
        If e.KeyCode = Keys.J Then
            nn = CInt(TextBox1.Text) + 10
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If
        'M
        If e.KeyCode = Keys.M Then
            ' M is the top of the octave, at offset 11. Any key not listed is still added to
            ' heldKeys but sends nothing.
            nn = CInt(TextBox1.Text) + 11
            seqnote()
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(nn) & Hex(TrackBar1.Value)
            MidiSendShort(MidiNote)
        End If

    End Sub
    'KEY UP HANDLER
    Private Sub Button25_KeyUp(sender As Object, e As KeyEventArgs) Handles Button25.KeyUp
        ' Releases the note of each mapped key with a velocity-0 note-on, using the same offsets
        ' as KeyDown.
        Dim MidiNote As String
        Dim x As Integer
        ' The key is removed first, for every key, so the next press of it is accepted again by
        ' KeyDown.
        heldKeys.Remove(e.KeyCode)
        'Z = 90
        If e.KeyCode = Keys.Z Then
            ' A local variable is used instead of nn, so a release never changes the shared nn
            ' that seqnote records.
            x = CInt(TextBox1.Text)
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'S =
        If e.KeyCode = Keys.S Then
            x = CInt(TextBox1.Text) + 1
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'X=
        If e.KeyCode = Keys.X Then
            x = CInt(TextBox1.Text) + 2
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'D=
        If e.KeyCode = Keys.D Then
            x = CInt(TextBox1.Text) + 3
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'C
        If e.KeyCode = Keys.C Then
            x = CInt(TextBox1.Text) + 4
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        ' V
        If e.KeyCode = Keys.V Then
            x = CInt(TextBox1.Text) + 5
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'G
        If e.KeyCode = Keys.G Then
            x = CInt(TextBox1.Text) + 6
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'B
        If e.KeyCode = Keys.B Then
            x = CInt(TextBox1.Text) + 7
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'H
        If e.KeyCode = Keys.H Then
            x = CInt(TextBox1.Text) + 8
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'N
        If e.KeyCode = Keys.N Then
            x = CInt(TextBox1.Text) + 9
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'J
        If e.KeyCode = Keys.J Then
            x = CInt(TextBox1.Text) + 10
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If
        'M
        If e.KeyCode = Keys.M Then
            x = CInt(TextBox1.Text) + 11
            MidiNote = "9" & Hex(TrackBar3.Value) & Hex(x) & Hex(0)
            MidiSendShort(MidiNote)
        End If

    End Sub

    'Record 16 Note Sequence
    Private Sub seqnote()
        ' Records the note in nn into the next slot of nnote, but only while CheckBox2 is ticked.
        ' Slots 1 to 16 are used, with seqnote1 pointing at the next free slot.
        If CheckBox2.Checked = True Then
            ' nn must already hold the note just played; every caller sets it right before
            ' calling.
            nnote(seqnote1) = nn
            seqnote1 += 1
            ' A value of 17 means slots 1 to 16 are all filled.
            If seqnote1 = 17 Then
                ' After the box is dismissed, unticking CheckBox2 fires CheckBox2_CheckedChanged,
                ' which sets seqnote1 back to 1. Without that, seqnote1 would stay at 17 for the
                ' next recording.
                MessageBox.Show("16 NoteSequence Complete", "Done", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                'RESET
                CheckBox2.Checked = False
                ' Slots 1 to 16 are copied in order into Fractalseq's TextBox100 to TextBox115;
                ' slot 0 is never written by this method.
                Fractalseq.TextBox100.Text = nnote(1)
                Fractalseq.TextBox101.Text = nnote(2)
                Fractalseq.TextBox102.Text = nnote(3)
                Fractalseq.TextBox103.Text = nnote(4)
                Fractalseq.TextBox104.Text = nnote(5)
                Fractalseq.TextBox105.Text = nnote(6)
                Fractalseq.TextBox106.Text = nnote(7)
                Fractalseq.TextBox107.Text = nnote(8)
                Fractalseq.TextBox108.Text = nnote(9)
                Fractalseq.TextBox109.Text = nnote(10)
                Fractalseq.TextBox110.Text = nnote(11)
                Fractalseq.TextBox111.Text = nnote(12)
                Fractalseq.TextBox112.Text = nnote(13)
                Fractalseq.TextBox113.Text = nnote(14)
                Fractalseq.TextBox114.Text = nnote(15)
                Fractalseq.TextBox115.Text = nnote(16)

            End If
        End If
    End Sub

End Class
