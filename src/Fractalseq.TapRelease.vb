' When Button6 is released with CheckBox3 checked, stores the release time relative to
' millisecond11, takes the note for the current step from one of sixteen text boxes, sends a
' velocity-0 note-on on the channel set by frmMain's TrackBar3, and advances m.
Partial Public Class Fractalseq
    Inherits System.Windows.Forms.Form


    Private Sub Button6_MouseUp(sender As Object, e As MouseEventArgs) Handles Button6.MouseUp
        ' When CheckBox3 is clear, nothing is timed or sent and m stays unchanged.
        If CheckBox3.Checked = True Then
            ' Converts milliseconds since the Unix epoch, minus millisecond11, into seconds; a
            ' release 250 ms after millisecond11 stores 0.25, one slot past m.
            seqtime(m + 1) = ((DateTime.Now - New DateTime(1970, 1, 1)).TotalMilliseconds - millisecond11) / 1000.0

            ' Odd m from 1 to 31 maps to TextBox100 through TextBox115, so m = 5 reads TextBox102;
            ' any other m leaves nn at its previous value.
            If m = 1 Then
                nn = TextBox100.Text
            End If


            If m = 3 Then
                nn = TextBox101.Text
            End If

            If m = 5 Then
                nn = TextBox102.Text
            End If

            If m = 7 Then
                nn = TextBox103.Text
            End If

            If m = 9 Then
                nn = TextBox104.Text
            End If

            If m = 11 Then
                nn = TextBox105.Text
            End If

            If m = 13 Then
                nn = TextBox106.Text
            End If

            If m = 15 Then
                nn = TextBox107.Text
            End If

            If m = 17 Then
                nn = TextBox108.Text
            End If

            If m = 19 Then
                nn = TextBox109.Text
            End If

            If m = 21 Then
                nn = TextBox110.Text
            End If

            If m = 23 Then
                nn = TextBox111.Text
            End If

            If m = 25 Then
                nn = TextBox112.Text
            End If

            If m = 27 Then
                nn = TextBox113.Text
            End If

            If m = 29 Then
                nn = TextBox114.Text
            End If

            If m = 31 Then
                nn = TextBox115.Text
            End If


            ' Status "9" is note-on, then channel and note (two digits) in hex, then velocity 0.
            ' Channel 0 with note 60 gives "903C0".
            mshstr = "9" + Hex(frmMain.TrackBar3.Value) + Hex(nn).PadLeft(2, "0"c) + Hex(0)
            ' MIDI receivers treat a note-on with velocity 0 as a note-off.
            MidiSendShort(mshstr)

            ' Incrementing m moves the next stored time and text-box lookup forward one step.
            m = m + 1


        End If
    End Sub
End Class
