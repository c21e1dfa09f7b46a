' Handles the form's zoom, pan, reset and image-file commands around a region held as text in four
' bound boxes (Txtxmin1, txtxmax1, txtymin1, txtymax1). Zoom, pan and reset handlers rewrite those
' boxes, then raise Button1's Click handler so it works from the new bounds; zoom can repeat this
' over several frames and write newimage after each. Opening a picture loads it into newimage and
' reduces it to a grey-level grid in mFractal, with its lowest and highest values, before
' Preview.draw1 runs. A preset list and a check box copy coordinate pairs between TextBox1/2 and
' TextBox3/4.
Imports System
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zooms by the factor in TextBox6. With CheckBox8 set, it runs TextBox7 frames, and each frame
    ''' runs Button1 before shrinking the bounds. Without it, the bounds shrink once and Button1
    ''' runs afterwards.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim zoomsequences As Integer
        Dim savefile1 As New SaveFileDialog
        Dim oldminx1, oldmaxx1, oldminy1, oldmaxy1, addcalc As Double
        Dim extlen As Integer



        If CheckBox8.Checked = True And CheckBox1.Checked = True Then

            savefile1.Filter = ("Bitmaps (*.bmp)|*.bmp|JPG files (*.jpg)|*.jpg|Gif(*.gif)|*.gif")

            If savefile1.ShowDialog = Windows.Forms.DialogResult.OK Then


                ' The length is taken once so the last four characters (the extension) can be cut
                ' from every frame name.
                extlen = Len(savefile1.FileName)

                For zoomsequences = 1 To CInt(TextBox7.Text)


                    oldminx1 = CDbl(Txtxmin1.Text)
                    oldmaxx1 = CDbl(txtxmax1.Text)
                    oldminy1 = CDbl(txtymin1.Text)
                    oldmaxy1 = CDbl(txtymax1.Text)

                    ' Button1 runs on the bounds as they stand, so frame 1 uses the starting
                    ' region and only later frames are zoomed in.
                    Button1.PerformClick()

                    If CheckBox1.Checked = True Then

                        ' The name gets the frame number and ".bmp" after the extension is
                        ' dropped, so "zoom.jpg" gives "zoom3.bmp" for frame 3.
                        newimage.Save(Mid(savefile1.FileName, 1, extlen - 4) & zoomsequences & ".bmp")


                    End If

                    ' Each side moves in by half the width lost. Width 3 and factor 2 give addcalc
                    ' = 3 * 0.5 / 2 = 0.75, so x from -1.75..1.25 becomes -1.0..0.5, width 1.5.
                    addcalc = ((oldmaxx1 - oldminx1) * (1 - (1 / CDbl(TextBox6.Text)))) / 2

                    txtxmax1.Text = CStr(oldmaxx1 - addcalc)
                    Txtxmin1.Text = CStr(oldminx1 + addcalc)
                    ' The y bounds move by the same amount, taken from the x span, so they keep
                    ' the x span's shrink only when both spans are equal.
                    txtymax1.Text = CStr(oldmaxy1 - addcalc)
                    txtymin1.Text = CStr(oldminy1 + addcalc)

                    ' Magnification is 300 divided by the x width, rounded, then divided by 100:
                    ' width 3 gives 100/100 = 1, and width 1.5 gives 2.
                    Label16.Text = "Magnification = X " & CStr(Math.Round(300 / (CDbl(txtxmax1.Text) - CDbl(Txtxmin1.Text))) / 100)
                    ' The label shows one less than the loop counter, so it reads 0 after the
                    ' first frame.
                    Label18.Text = "No. Zoom Frames = " & CStr(zoomsequences - 1)

                Next

            End If

        End If

        ' Same loop as above, but with nothing written to disk.
        If CheckBox8.Checked = True And CheckBox1.Checked = False Then


            For zoomsequences = 1 To CInt(TextBox7.Text)



                oldminx1 = CDbl(Txtxmin1.Text)
                oldmaxx1 = CDbl(txtxmax1.Text)
                oldminy1 = CDbl(txtymin1.Text)
                oldmaxy1 = CDbl(txtymax1.Text)

                Button1.PerformClick()


                addcalc = ((oldmaxx1 - oldminx1) * (1 - (1 / CDbl(TextBox6.Text)))) / 2

                txtxmax1.Text = CStr(oldmaxx1 - addcalc)
                Txtxmin1.Text = CStr(oldminx1 + addcalc)
                txtymax1.Text = CStr(oldmaxy1 - addcalc)
                txtymin1.Text = CStr(oldminy1 + addcalc)

                Label16.Text = "Magnification = X " & CStr(Math.Round(300 / (CDbl(txtxmax1.Text) - CDbl(Txtxmin1.Text))) / 100)
                Label18.Text = "No. Zoom Frames = " & CStr(zoomsequences - 1)

            Next

        End If


        ' A single zoom step: the bounds shrink first, then Button1 runs on the new region.
        If CheckBox8.Checked = False Then

            oldminx1 = CDbl(Txtxmin1.Text)
            oldmaxx1 = CDbl(txtxmax1.Text)
            oldminy1 = CDbl(txtymin1.Text)
            oldmaxy1 = CDbl(txtymax1.Text)

            addcalc = ((oldmaxx1 - oldminx1) * (1 - (1 / CDbl(TextBox6.Text)))) / 2

            txtxmax1.Text = CStr(oldmaxx1 - addcalc)
            Txtxmin1.Text = CStr(oldminx1 + addcalc)
            txtymax1.Text = CStr(oldmaxy1 - addcalc)
            txtymin1.Text = CStr(oldminy1 + addcalc)

            Label18.Text = "No. Zoom Frames = 1"

            Label16.Text = "Magnification = X " & CStr(Math.Round(300 / (CDbl(txtxmax1.Text) - CDbl(Txtxmin1.Text))) / 100)
            Button1.PerformClick()


        End If

        ' zoomsequences is still 0 when no sequence loop ran.
        If CInt(TextBox7.Text) > 1 And zoomsequences > 0 Then

            MessageBox.Show("Zoom Frame Sequence Complete", "Done", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End If

        ' Both settings are reset so the next click does one plain zoom step.
        CheckBox8.Checked = False
        Me.TextBox7.Text = 1

    End Sub

    ''' <summary>
    ''' Pans right by TextBox5 percent of the x width. With width 3 and 10, both x bounds move by
    ''' 0.3. The y bounds are left unchanged.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim s1 As Double = CDbl(Txtxmin1.Text)
        Dim s2 As Double = CDbl(txtxmax1.Text)
        Dim s3 As Double = CDbl(txtymin1.Text)
        Dim s4 As Double = CDbl(txtymax1.Text)

        Dim mvr As Double = (CDbl(txtxmax1.Text) - CDbl(Txtxmin1.Text)) * CDbl(Me.TextBox5.Text) / 100

        txtxmax1.Text = CStr(s2 + mvr)
        Txtxmin1.Text = CStr(s1 + mvr)
        Button1.PerformClick()

    End Sub

    ''' <summary>
    ''' Mirror of Button5_Click: the x bounds move left by the same percentage of the width.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim s1 As Double = CDbl(Txtxmin1.Text)
        Dim s2 As Double = CDbl(txtxmax1.Text)
        Dim s3 As Double = CDbl(txtymin1.Text)
        Dim s4 As Double = CDbl(txtymax1.Text)

        Dim mvr As Double = (CDbl(txtxmax1.Text) - CDbl(Txtxmin1.Text)) * CDbl(Me.TextBox5.Text) / 100

        txtxmax1.Text = CStr(s2 - mvr)
        Txtxmin1.Text = CStr(s1 - mvr)
        Button1.PerformClick()


    End Sub

    ''' <summary>
    ''' Each preset writes a fixed coordinate pair into TextBox3/4. "Swap Sets" copies the pair held
    ''' in TextBox1/2 instead. A name not listed here leaves both boxes unchanged.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged


        If (Me.ComboBox1.Text = "Start Up") Then

            TextBox3.Text = "-0.745429"
            TextBox4.Text = "0.113008"

        End If

        If (Me.ComboBox1.Text = "Dendrite Fractal") Then

            TextBox3.Text = "0"
            TextBox4.Text = "1"

        End If

        If (Me.ComboBox1.Text = "Douadys Rabbit") Then

            TextBox3.Text = "-0.123"
            TextBox4.Text = "0.745"

        End If

        If (Me.ComboBox1.Text = "San Marco Fractal") Then

            TextBox3.Text = "-0.75"
            TextBox4.Text = "0"

        End If

        If (Me.ComboBox1.Text = "Siegel Disc") Then

            TextBox3.Text = "-0.390541"
            TextBox4.Text = "-0.586788"

        End If

        If (Me.ComboBox1.Text = "Circle") Then

            TextBox3.Text = "0"
            TextBox4.Text = "0"

        End If

        If (Me.ComboBox1.Text = "Lyra") Then

            TextBox3.Text = "0.5"
            TextBox4.Text = "0.25"

        End If

        If (Me.ComboBox1.Text = "Galaxies") Then

            TextBox3.Text = "0.1940"
            TextBox4.Text = "0.6557"

        End If

        If (Me.ComboBox1.Text = "Blob") Then

            TextBox3.Text = "-0.1103"
            TextBox4.Text = "0.63"

        End If


        If (Me.ComboBox1.Text = "Swap Sets") Then

            TextBox3.Text = TextBox1.Text
            TextBox4.Text = TextBox2.Text


        End If

    End Sub

    ''' <summary>
    ''' Unchecking copies TextBox3/4 back into TextBox1/2, the opposite direction to the "Swap Sets"
    ''' preset.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged

        If Me.CheckBox3.Checked = True Then

        End If

        If Me.CheckBox3.Checked = False Then

            TextBox1.Text = TextBox3.Text
            TextBox2.Text = TextBox4.Text


        End If

    End Sub

    ''' <summary>
    ''' Resets to x -1.75..1.25 and y -1.5..1.5 (width 3, so magnification 1). TextBox1/2 get the
    ''' centre, (-0.25, 0).
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Me.Label16.Text = "Magnification = 1"
        Txtxmin1.Text = CStr(-1.75)
        txtxmax1.Text = CStr(1.25)
        txtymin1.Text = CStr(-1.5)
        txtymax1.Text = CStr(1.5)
        TextBox1.Text = CStr((Val(txtxmax1.Text) + Val(Txtxmin1.Text)) / 2)
        TextBox2.Text = CStr((Val(txtymax1.Text) + Val(txtymin1.Text)) / 2)
        Button1.PerformClick()

    End Sub

    ''' <summary>
    ''' Restores the bounds saved in the form fields minx1, maxx1, miny1 and maxy1, then runs
    ''' Button1 again.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click


        Txtxmin1.Text = CStr(minx1)
        txtxmax1.Text = CStr(maxx1)
        txtymin1.Text = CStr(miny1)
        txtymax1.Text = CStr(maxy1)
        Button1.PerformClick()

    End Sub

    ''' <summary>
    ''' Loads a picture and turns it into a square grey-level grid whose side is the TrackBar1
    ''' value. It then records the range of grey values and hands off to Preview.draw1.
    ''' </summary>
    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click

        Dim openfile1 As New OpenFileDialog

        openfile1.Filter = ("Bitmaps (*.bmp)|*.bmp|JPG files (*.jpg)|*.jpg|Gif(*.gif)|*.gif")

        If openfile1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' A copy, so that the file is released at once.
            Using loaded As Image = Image.FromFile(openfile1.FileName) : newimage = New Bitmap(loaded) : End Using

            PictureBox1.Image = newimage


        End If

        ' ReDim gives each dimension TrackBar1.Value + 1 slots, and the loops fill only 0 to
        ' drawwidth - 1. If the dialog is cancelled, the image already held is read, if any.
        If newimage Is Nothing Then Exit Sub
        ReDim mFractal(TrackBar1.Value, TrackBar1.Value)

        drawwidth = TrackBar1.Value

        ' The picture box is resized to the grid, even if the loaded image has a different size.
        PictureBox1.Width = drawwidth
        PictureBox1.Height = drawwidth
        PictureBox1.Refresh()

        ' Starting low at 255 and high at 0 lets the first pixel read set both values.
        lovalue = 255
        hivalue = 0

        ' Pixels beyond a smaller image stay 0.
        For y = 0 To drawwidth - 1

            For x = 0 To drawwidth - 1

                If x >= newimage.Width Or y >= newimage.Height Then Continue For
                Dim c1 As Color = newimage.GetPixel(x, y)
                red = c1.R
                blue = c1.B
                green = c1.G

                ' Grey level is the plain average of the three channels; (30, 60, 90) gives 60.
                mFractal(x, y) = (red + blue + green) / 3

                If mFractal(x, y) < lovalue Then lovalue = mFractal(x, y)
                If mFractal(x, y) > hivalue Then hivalue = mFractal(x, y)

            Next

        Next

        ' lohidif is the spread of grey values that were read, 0 for a single-colour image.
        lohidif = hivalue - lovalue

        Preview.draw1()

    End Sub


    ''' <summary>
    ''' Writes newimage to the chosen name. A cancelled dialog writes nothing.
    ''' </summary>
    Private Sub SaveBmpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveBmpToolStripMenuItem.Click

        Dim savefile1 As New SaveFileDialog

        savefile1.Filter = ("Bitmaps (*.bmp)|*.bmp|JPG files (*.jpg)|*.jpg|Gif(*.gif)|*.gif")

        If savefile1.ShowDialog = Windows.Forms.DialogResult.OK Then

            newimage.Save(savefile1.FileName)

        End If

    End Sub

    Private Sub WebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebsiteToolStripMenuItem.Click

        ' The string goes to Process.Start, which passes it to the shell to open.
        Dim website As String = "www.fractal-author.example"

        System.Diagnostics.Process.Start(website)


    End Sub

    ''' <summary>
    ''' Looks at strr one character at a time, starting just after position pos, for the first
    ''' comma, and stores its 1-based position in poss. If no comma appears up to 10000, poss keeps
    ''' its old value. Mid returns an empty string past the end of strr, so short strings raise no
    ''' error.
    ''' </summary>
    Private Sub comma()

        For cma As Integer = pos + 1 To 10000

            If (Mid(strr, cma, 1) = ",") Then

                poss = cma
                Exit For

            End If

        Next


    End Sub

End Class
