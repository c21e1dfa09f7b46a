' Records the timing of a sixteen-note sequence played on one button, then lets the user snap and
' scale the recorded times. Checking CheckBox3 resets the shared press counter and time array and
' takes a start time. Each later Button6 press logs seconds since that start and sends a MIDI
' note-on for the current pair of presses. After 33 presses recording stops, all 128 notes are
' silenced and 32 boxes get press-to-press intervals, which Button5 can round to a step and
' multiply by a factor.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices.Marshal


Partial Public Class Fractalseq
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the 32 interval boxes is first snapped to the nearest multiple of the step in
    ''' TextBox5, then multiplied by the factor in TextBox6 and rounded to two decimals. The order
    ''' matters: with step 0.25, factor 2 and value 0.6, snapping gives 0.5 and scaling 1.0, whereas
    ''' scaling first would give 1.2 and then 1.25.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The step and every box's text are converted implicitly, so each must hold a number; the
        ' 0.01 floor keeps the divisions below from using a zero or negative step.
        Dim st As Double = TextBox5.Text
        If st < 0.01 Then st = 0.01
        ' Math.Round defaults to banker's rounding, so a value exactly between two steps goes to
        ' the even multiple: 0.625 with step 0.25 gives 2.5, which rounds to 2 and yields 0.5.
        TextBox120.Text = st * Math.Round(TextBox120.Text / st)
        ' The factor is read with Val, so an empty or non-numeric TextBox6 counts as 0 and sets
        ' the box to 0.
        TextBox120.Text = Math.Round(TextBox120.Text * Val(TextBox6.Text), 2)

        TextBox121.Text = st * Math.Round(TextBox121.Text / st)
        TextBox121.Text = Math.Round(TextBox121.Text * Val(TextBox6.Text), 2)

        TextBox122.Text = st * Math.Round(TextBox122.Text / st)
        TextBox122.Text = Math.Round(TextBox122.Text * Val(TextBox6.Text), 2)

        TextBox123.Text = st * Math.Round(TextBox123.Text / st)
        TextBox123.Text = Math.Round(TextBox123.Text * Val(TextBox6.Text), 2)

        TextBox124.Text = st * Math.Round(TextBox124.Text / st)
        TextBox124.Text = Math.Round(TextBox124.Text * Val(TextBox6.Text), 2)

        TextBox125.Text = st * Math.Round(TextBox125.Text / st)
        TextBox125.Text = Math.Round(TextBox125.Text * Val(TextBox6.Text), 2)

        TextBox126.Text = st * Math.Round(TextBox126.Text / st)
        TextBox126.Text = Math.Round(TextBox126.Text * Val(TextBox6.Text), 2)

        TextBox127.Text = st * Math.Round(TextBox127.Text / st)
        TextBox127.Text = Math.Round(TextBox127.Text * Val(TextBox6.Text), 2)

        TextBox128.Text = st * Math.Round(TextBox128.Text / st)
        TextBox128.Text = Math.Round(TextBox128.Text * Val(TextBox6.Text), 2)

        TextBox129.Text = st * Math.Round(TextBox129.Text / st)
        TextBox129.Text = Math.Round(TextBox129.Text * Val(TextBox6.Text), 2)

        TextBox130.Text = st * Math.Round(TextBox130.Text / st)
        TextBox130.Text = Math.Round(TextBox130.Text * Val(TextBox6.Text), 2)

        TextBox131.Text = st * Math.Round(TextBox131.Text / st)
        TextBox131.Text = Math.Round(TextBox131.Text * Val(TextBox6.Text), 2)

        TextBox132.Text = st * Math.Round(TextBox132.Text / st)
        TextBox132.Text = Math.Round(TextBox132.Text * Val(TextBox6.Text), 2)

        TextBox133.Text = st * Math.Round(TextBox133.Text / st)
        TextBox133.Text = Math.Round(TextBox133.Text * Val(TextBox6.Text), 2)

        TextBox134.Text = st * Math.Round(TextBox134.Text / st)
        TextBox134.Text = Math.Round(TextBox134.Text * Val(TextBox6.Text), 2)

        TextBox135.Text = st * Math.Round(TextBox135.Text / st)
        TextBox135.Text = Math.Round(TextBox135.Text * Val(TextBox6.Text), 2)

        ' TextBox140 to TextBox155 hold the second-press-to-next-press intervals and get the same
        ' step and factor as TextBox120 to TextBox135.
        TextBox140.Text = st * Math.Round(TextBox140.Text / st)
        TextBox140.Text = Math.Round(TextBox140.Text * Val(TextBox6.Text), 2)

        TextBox141.Text = st * Math.Round(TextBox141.Text / st)
        TextBox141.Text = Math.Round(TextBox141.Text * Val(TextBox6.Text), 2)

        TextBox142.Text = st * Math.Round(TextBox142.Text / st)
        TextBox142.Text = Math.Round(TextBox142.Text * Val(TextBox6.Text), 2)

        TextBox143.Text = st * Math.Round(TextBox143.Text / st)
        TextBox143.Text = Math.Round(TextBox143.Text * Val(TextBox6.Text), 2)

        TextBox144.Text = st * Math.Round(TextBox144.Text / st)
        TextBox144.Text = Math.Round(TextBox144.Text * Val(TextBox6.Text), 2)

        TextBox145.Text = st * Math.Round(TextBox145.Text / st)
        TextBox145.Text = Math.Round(TextBox145.Text * Val(TextBox6.Text), 2)

        TextBox146.Text = st * Math.Round(TextBox146.Text / st)
        TextBox146.Text = Math.Round(TextBox146.Text * Val(TextBox6.Text), 2)

        TextBox147.Text = st * Math.Round(TextBox147.Text / st)
        TextBox147.Text = Math.Round(TextBox147.Text * Val(TextBox6.Text), 2)

        TextBox148.Text = st * Math.Round(TextBox148.Text / st)
        TextBox148.Text = Math.Round(TextBox148.Text * Val(TextBox6.Text), 2)

        TextBox149.Text = st * Math.Round(TextBox149.Text / st)
        TextBox149.Text = Math.Round(TextBox149.Text * Val(TextBox6.Text), 2)


        TextBox150.Text = st * Math.Round(TextBox150.Text / st)
        TextBox150.Text = Math.Round(TextBox150.Text * Val(TextBox6.Text), 2)


        TextBox151.Text = st * Math.Round(TextBox151.Text / st)
        TextBox151.Text = Math.Round(TextBox151.Text * Val(TextBox6.Text), 2)

        TextBox152.Text = st * Math.Round(TextBox152.Text / st)
        TextBox152.Text = Math.Round(TextBox152.Text * Val(TextBox6.Text), 2)

        TextBox153.Text = st * Math.Round(TextBox153.Text / st)
        TextBox153.Text = Math.Round(TextBox153.Text * Val(TextBox6.Text), 2)

        TextBox154.Text = st * Math.Round(TextBox154.Text / st)
        TextBox154.Text = Math.Round(TextBox154.Text * Val(TextBox6.Text), 2)

        TextBox155.Text = st * Math.Round(TextBox155.Text / st)
        TextBox155.Text = Math.Round(TextBox155.Text * Val(TextBox6.Text), 2)

    End Sub

    ''' <summary>
    ''' Only checking starts a recording; unchecking, including the automatic uncheck after the last
    ''' press, leaves the recorded times in place.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            m = 0
            ' ReDim without Preserve gives a fresh zeroed array with indices 0 to 33; presses fill
            ' 1 to 33 and index 0 is never written.
            ReDim seqtime(33)
            ' Start time in milliseconds from 1970 on the local clock; only differences from it
            ' are used.
            millisecond11 = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds)
        End If
    End Sub

    ''' <summary>
    ''' Presses are ignored unless recording is on. Even m starts a new note read from that pair's
    ''' box, TextBox100 for m 0 through TextBox115 for m 30. Odd m resends the note chosen by the
    ''' preceding even press at the current TrackBar1 value.
    ''' </summary>
    Private Sub Button6_MouseDown(sender As Object, e As MouseEventArgs) Handles Button6.MouseDown
        If CheckBox3.Checked = True Then
            ' Seconds since the start go to index m + 1, so the first press lands at 1 and the
            ' 33rd at 33.
            seqtime(m + 1) = (((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds) - millisecond11) / 1000
            v = frmMain.TrackBar1.Value
            ' The last press, m 32, matches no branch and resends the note from TextBox115.
            If m = 0 Then
                nn = TextBox100.Text
            End If
            If m = 2 Then
                nn = TextBox101.Text
            End If
            If m = 4 Then
                nn = TextBox102.Text
            End If
            If m = 6 Then
                nn = TextBox103.Text
            End If
            If m = 8 Then
                nn = TextBox104.Text
            End If
            If m = 10 Then
                nn = TextBox105.Text
            End If
            If m = 12 Then
                nn = TextBox106.Text
            End If
            If m = 14 Then
                nn = TextBox107.Text
            End If
            If m = 16 Then
                nn = TextBox108.Text
            End If
            If m = 18 Then
                nn = TextBox109.Text
            End If
            If m = 20 Then
                nn = TextBox110.Text
            End If
            If m = 22 Then
                nn = TextBox111.Text
            End If
            If m = 24 Then
                nn = TextBox112.Text
            End If
            If m = 26 Then
                nn = TextBox113.Text
            End If
            If m = 28 Then
                nn = TextBox114.Text
            End If
            If m = 30 Then
                nn = TextBox115.Text
            End If
            ' Builds a MIDI note-on message: status 9, followed by the TrackBar3 value as channel,
            ' then the note in two hex digits, then the TrackBar1 value as velocity.
            MidiInOut.MidiSendShort("9" + Hex(frmMain.TrackBar3.Value) + Hex(nn).PadLeft(2, "0"c) + Hex(v))

            ' The 33rd press brings m to 33 and ends recording; its time only closes the last gap.
            m = m + 1
            If m >= 33 Then
                CheckBox3.Checked = False

                ' Sends a note-off with velocity 0 for every note number on the TrackBar3 channel,
                ' so nothing keeps sounding whichever notes were recorded.
                For val1 = 0 To 127

                    MidiInOut.MidiSendShort(8 & Hex(frmMain.TrackBar3.Value) & Hex(val1).PadLeft(2, "0"c) & 0)

                Next
                MessageBox.Show("16 Note Sequence Recorded", "Done",
            MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                CheckBox3.Checked = False
                ' For pair k the first interval runs from its first press (index 2k-1) to its
                ' second (2k); presses at 1.20 s and 1.65 s put 0.45 in the box.
                TextBox120.Text = CDbl(seqtime(2)) - CDbl(seqtime(1))
                TextBox121.Text = CDbl(seqtime(4)) - CDbl(seqtime(3))
                TextBox122.Text = CDbl(seqtime(6)) - CDbl(seqtime(5))
                TextBox123.Text = CDbl(seqtime(8)) - CDbl(seqtime(7))
                TextBox124.Text = CDbl(seqtime(10)) - CDbl(seqtime(9))
                TextBox125.Text = CDbl(seqtime(12)) - CDbl(seqtime(11))
                TextBox126.Text = CDbl(seqtime(14)) - CDbl(seqtime(13))
                TextBox127.Text = CDbl(seqtime(16)) - CDbl(seqtime(15))
                TextBox128.Text = CDbl(seqtime(18)) - CDbl(seqtime(17))
                TextBox129.Text = CDbl(seqtime(20)) - CDbl(seqtime(19))
                TextBox130.Text = CDbl(seqtime(22)) - CDbl(seqtime(21))
                TextBox131.Text = CDbl(seqtime(24)) - CDbl(seqtime(23))
                TextBox132.Text = CDbl(seqtime(26)) - CDbl(seqtime(25))
                TextBox133.Text = CDbl(seqtime(28)) - CDbl(seqtime(27))
                TextBox134.Text = CDbl(seqtime(30)) - CDbl(seqtime(29))
                TextBox135.Text = CDbl(seqtime(32)) - CDbl(seqtime(31))

                ' The second interval runs from pair k's second press (2k) to the next pair's
                ' first press (2k+1), so the sixteenth gap ends at the 33rd press.
                TextBox140.Text = CDbl(seqtime(3)) - CDbl(seqtime(2))
                TextBox141.Text = CDbl(seqtime(5)) - CDbl(seqtime(4))
                TextBox142.Text = CDbl(seqtime(7)) - CDbl(seqtime(6))
                TextBox143.Text = CDbl(seqtime(9)) - CDbl(seqtime(8))
                TextBox144.Text = CDbl(seqtime(11)) - CDbl(seqtime(10))
                TextBox145.Text = CDbl(seqtime(13)) - CDbl(seqtime(12))
                TextBox146.Text = CDbl(seqtime(15)) - CDbl(seqtime(14))
                TextBox147.Text = CDbl(seqtime(17)) - CDbl(seqtime(16))
                TextBox148.Text = CDbl(seqtime(19)) - CDbl(seqtime(18))
                TextBox149.Text = CDbl(seqtime(21)) - CDbl(seqtime(20))
                TextBox150.Text = CDbl(seqtime(23)) - CDbl(seqtime(22))
                TextBox151.Text = CDbl(seqtime(25)) - CDbl(seqtime(24))
                TextBox152.Text = CDbl(seqtime(27)) - CDbl(seqtime(26))
                TextBox153.Text = CDbl(seqtime(29)) - CDbl(seqtime(28))
                TextBox154.Text = CDbl(seqtime(31)) - CDbl(seqtime(30))
                ' Values are written unrounded; Button5 rounds them to two decimals.
                TextBox155.Text = CDbl(seqtime(33)) - CDbl(seqtime(32))
            End If
        End If

    End Sub

End Class
