Partial Public Class Fractalseq
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when the selected index changes, so choosing the same scale again does not run it,
    ''' and boxes the user toggled by hand stay as they are until a different scale is picked. A
    ''' recognized name rewrites all twelve boxes. A name that matches no block changes nothing and
    ''' leaves the previous state in place.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' The literal must match the list item's text exactly, character for character. If the
        ' item is renamed and this text is not, the block stops running and no error is raised.
        ' With CheckBox60 as offset 0 and each later box one semitone higher, this block checks
        ' offsets 0, 2, 4, 5, 7, 9 and 11, which is seven pitches.
        If ComboBox2.Text = "Major" Then
            ' Every block sets all twelve boxes, the False ones included. Dropping a False line
            ' would let a box checked by the previous scale carry over into this one. Assigning
            ' Checked the value it already holds raises no CheckedChanged event.
            CheckBox60.Checked = True
            ' CheckBox60 is set True by every block in this handler, so offset 0 is part of every
            ' pattern the list writes. Each later box stands one semitone higher, up to CheckBox71
            ' at offset 11.
            CheckBox61.Checked = False
            ' Each assignment that changes a box raises that box's CheckedChanged event at once,
            ' in the middle of this block. Any handler for these boxes therefore sees the earlier
            ' boxes already updated and the later ones still holding the previous scale.
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            ' No block writes a box past CheckBox71, so every pattern covers exactly twelve
            ' semitone offsets. A scale that needs a thirteenth step would need another box and a
            ' line in every block.
            CheckBox71.Checked = True
        End If
        ' The blocks are separate Ifs, not ElseIf, so every literal is tested each time. Because
        ' the literals differ, at most one block runs. A second block with the same name would
        ' also run, and the later one would decide the final state. This one checks offsets 0, 2,
        ' 3, 5, 7, 8 and 11.
        If ComboBox2.Text = "Minor" Then
            ' Compared with Major, this pattern moves offset 4 down to 3 and offset 9 down to 8,
            ' so it still checks seven boxes.
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Five pitches: offsets 0, 2, 4, 7 and 9. Five is the fewest checked boxes that any block
        ' produces.
        If ComboBox2.Text = "Pentatonic" Then
            ' This is the Major pattern with offsets 5 and 11 cleared, which drops the count from
            ' seven to five.
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = False
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 2, 4, 5, 7, 8 and 11. This differs from Major only at offset 8 in place of 9.
        ' The Mohammedan block writes these same twelve values.
        If ComboBox2.Text = "Harmonic Major" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 2, 3, 5, 7, 9 and 11. This differs from Major only at offset 3 in place of 4,
        ' and from Minor only at offset 9 in place of 8.
        If ComboBox2.Text = "Melodic" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 1, 4, 5, 7, 8 and 11.
        If ComboBox2.Text = "Double Harmonic" Then
            ' The Gypsey and Byzantine blocks below write these same twelve values, each from its
            ' own copy, so a change meant for all three names must be made in all three blocks.
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 1, 5, 7 and 8, which is five pitches. Offsets 2, 3 and 4 are all unchecked,
        ' so the step from offset 1 to offset 5 spans four semitones.
        If ComboBox2.Text = "Japanese" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 2, 4, 5, 6, 8 and 10. Offset 7 is unchecked although 6 and 8 are checked.
        ' Major Locrian and Lydian Minor write these same values.
        If ComboBox2.Text = "Arabian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = True
            CheckBox67.Checked = False
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 2, 4, 5, 7, 8 and 10. This differs from Harmonic Major only at offset 10 in
        ' place of 11, and from Aeolian only at offset 4 in place of 3.
        If ComboBox2.Text = "Hindu" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 1, 4, 5, 6, 9 and 10, which is seven pitches, with three adjacent boxes
        ' checked at offsets 4, 5 and 6.
        If ComboBox2.Text = "Oriental" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = True
            CheckBox67.Checked = False
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 1, 4, 6, 8, 10 and 11. From offset 4 up to offset 10 the checked boxes step
        ' by two semitones at a time.
        If ComboBox2.Text = "Enigmatic" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = False
            CheckBox66.Checked = True
            CheckBox67.Checked = False
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 1, 4, 5, 7, 8 and 10. This differs from Double Harmonic only at offset 10 in
        ' place of 11. The Major Phrygrian block writes these same values.
        If ComboBox2.Text = "Spanish" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 2, 5, 7 and 10, which is five pitches. Offsets 3 and 4 are both unchecked, so
        ' no box between offsets 2 and 5 is set.
        If ComboBox2.Text = "Egyptian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 2, 4, 5, 8, 9 and 11. Offset 7 is unchecked while offsets 8 and 9 are both
        ' checked.
        If ComboBox2.Text = "Jewish" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = False
            CheckBox68.Checked = True
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' This block and the Spanish block hold identical values. Because the two are separate
        ' copies, editing one leaves the other as it was.
        If ComboBox2.Text = "Major Phrygrian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' This block holds the same values as the Arabian block: offsets 0, 2, 4, 5, 6, 8 and 10.
        If ComboBox2.Text = "Major Locrian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = True
            CheckBox67.Checked = False
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' This is a third copy of the Arabian values, after Major Locrian. After any of these
        ' three names is picked, the boxes alone cannot tell which one it was.
        If ComboBox2.Text = "Lydian Minor" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = True
            CheckBox67.Checked = False
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 1, 4, 5, 6, 8 and 11, which is seven pitches, with offsets 4, 5 and 6 checked
        ' side by side.
        If ComboBox2.Text = "Persian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = True
            CheckBox67.Checked = False
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' This block writes the same values as Harmonic Major, offsets 0, 2, 4, 5, 7, 8 and 11,
        ' from its own separate copy.
        If ComboBox2.Text = "Mohammedan" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 2, 3, 6, 7, 8 and 11. The Hungarian Minor block writes these same twelve
        ' values.
        If ComboBox2.Text = "Algerian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = False
            CheckBox66.Checked = True
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' This is a second copy of the Double Harmonic values, offsets 0, 1, 4, 5, 7, 8 and 11.
        ' Byzantine is a third copy.
        If ComboBox2.Text = "Gypsey" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 1, 3, 5, 7, 9 and 10. This differs from Ethopian only at offset 1 in place of
        ' 2.
        If ComboBox2.Text = "Javenese" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 1, 3, 7 and 10, which is five pitches.
        If ComboBox2.Text = "Pelog" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = False
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 2, 3, 7, 9 and 11. This is the Melodic pattern without offset 5, and it is
        ' the only block that leaves exactly six boxes checked.
        If ComboBox2.Text = "Hawaiian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = False
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 2, 3, 5, 7, 8 and 10. This differs from Minor only at the top, where Minor
        ' checks offset 11 (CheckBox71) instead of offset 10 (CheckBox70).
        If ComboBox2.Text = "Aeolian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 2, 4, 6, 7, 9 and 10. Offsets 6 and 7 are checked side by side, as are 9 and
        ' 10.
        If ComboBox2.Text = "Overtone" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = False
            CheckBox66.Checked = True
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 2, 4, 6, 8, 10 and 11. This is the only block that checks every even offset.
        If ComboBox2.Text = "Leading Whole Tone" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = False
            CheckBox66.Checked = True
            CheckBox67.Checked = False
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 4, 5, 9 and 11. Unlike most blocks, offset 2 (CheckBox62) is left unchecked.
        If ComboBox2.Text = "Hirajoshi" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = False
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' This block has the same values as Hirajoshi, offsets 0, 4, 5, 9 and 11. Iwato repeats
        ' them once more.
        If ComboBox2.Text = "Kumoi" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = False
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' This is the third block with the Hirajoshi values. Editing it leaves Hirajoshi and Kumoi
        ' as they are.
        If ComboBox2.Text = "Iwato" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = False
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Several names write the same twelve values from their own separate blocks. This one
        ' matches Pentatonic: offsets 0, 2, 4, 7 and 9. Each block is a separate copy, so editing
        ' one leaves the others as they are.
        If ComboBox2.Text = "Mongolian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = False
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = False
        End If
        ' This is the third copy of the Double Harmonic values, after Gypsey, written again from
        ' its own lines.
        If ComboBox2.Text = "Byzantine" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = False
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 2, 3, 5, 7, 9 and 10. This differs from Melodic only at offset 10 in place of
        ' 11.
        If ComboBox2.Text = "Ethopian" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Eight pitches, the most of any block: offsets 0, 1, 3, 4, 5, 6, 8 and 10. Across all
        ' blocks the number of checked boxes runs from five to eight.
        If ComboBox2.Text = "Spanish 8 Tone" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = True
            CheckBox64.Checked = True
            CheckBox65.Checked = True
            CheckBox66.Checked = True
            CheckBox67.Checked = False
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = True
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 1, 3, 7 and 8, which is five pitches. Nothing above offset 8 is checked.
        If ComboBox2.Text = "Balinese" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = False
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = False
        End If
        ' Offsets 0, 1, 3, 5, 7, 8 and 11. This differs from Minor only at offset 1 in place of 2.
        If ComboBox2.Text = "Neopolitan Minor" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 1, 3, 5, 7, 9 and 11. This differs from Melodic only at offset 1 in place of
        ' 2, and from Neopolitan Minor only at offset 9 in place of 8.
        If ComboBox2.Text = "Neopolitan Major" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = True
            CheckBox62.Checked = False
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = True
            CheckBox66.Checked = False
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' This block holds the same values as Algerian. It differs from Minor only at offset 6 in
        ' place of 5.
        If ComboBox2.Text = "Hungarian Minor" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = True
            CheckBox63.Checked = True
            CheckBox64.Checked = False
            CheckBox65.Checked = False
            CheckBox66.Checked = True
            CheckBox67.Checked = True
            CheckBox68.Checked = True
            CheckBox69.Checked = False
            CheckBox70.Checked = False
            CheckBox71.Checked = True
        End If
        ' Offsets 0, 3, 4, 6, 7, 9 and 10. This is the only block where offset 3 is checked but
        ' offsets 1 and 2 are not.
        If ComboBox2.Text = "Hungarian Major" Then
            CheckBox60.Checked = True
            CheckBox61.Checked = False
            CheckBox62.Checked = False
            CheckBox63.Checked = True
            CheckBox64.Checked = True
            CheckBox65.Checked = False
            CheckBox66.Checked = True
            CheckBox67.Checked = True
            CheckBox68.Checked = False
            CheckBox69.Checked = True
            CheckBox70.Checked = True
            ' Every block writes CheckBox71 last, so once this line runs the whole twelve-box
            ' pattern for the chosen name is in place.
            CheckBox71.Checked = False
        End If
    End Sub
End Class
