''' <summary>
''' Form1's render, zoom, pan, presets, pictures, TIA and Preview panels, through its own
''' handlers as the program joins them.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Drives the shared Form1 the way a user would: it sets text boxes, sliders and check boxes,
    ''' clicks buttons and menu items with PerformClick, and raises mouse and scroll events through
    ''' Raise. It then reads the results from the form's labels and from the Globals module
    ''' (mFractal, rr, newimage, Rct, lovalue, lohidif). Each test shares one form and one set of
    ''' globals with the rest, so a test clears the options it turns on. File dialogs take the path
    ''' set in FileAnswer, which is cleared again after use.
    ''' </summary>
    Private ReadOnly f As Form1

    Public Sub New()
        f = Forms.Form1
        ' The form is shown only once, and Pump(200) runs after Show before any test touches the
        ' controls.
        If Not f.Visible Then f.Show() : Pump(200)
    End Sub

    ' Sets a small view and renders it.
    Private Sub Render(xmin As Double, xmax As Double, ymin As Double, ymax As Double)
        ' A resolution of 256 makes mFractal and newimage 256 by 256, which is what the pixel
        ' indices in the tests below assume.
        f.TrackBar1.Value = 256
        f.Txtxmin1.Text = CStr(xmin) : f.txtxmax1.Text = CStr(xmax)
        f.txtymin1.Text = CStr(ymin) : f.txtymax1.Text = CStr(ymax)
        f.Button1.PerformClick()
    End Sub

    Public Sub RenderDrawsTheMandelbrotSet()
        ' Turns off the Julia, smoothing and TIA options that other tests switch on, since each of
        ' them changes the counts.
        f.CheckBox3.Checked = False : f.CheckBox6.Checked = False : f.CheckBox40.Checked = False
        ' Three units over 256 pixels is 3/256 per pixel, so pixel 128 is x = -2 + 128 * 3 / 256 =
        ' -0.5 and pixel 0 is the corner at -2.
        Render(-2, 1, -1.5, 1.5)
        ' (-0.5, 0) lies inside the set, (-2, -1.5) far outside.
        Same(CDbl(f.TrackBar4.Value), mFractal(128, 128), "iterations at the centre")
        Check(mFractal(0, 0) < 10, "a low count in the corner")
        Same(256, newimage.Width, "picture width")
        Check(f.PictureBox1.Image Is newimage, "the picture shown in PictureBox1")
        Check(newimage.GetPixel(128, 128).R > 250, "a bright centre")
        Same(0, CInt(newimage.GetPixel(0, 0).G), "a dark corner")
        Same(99, f.ProgressBar1.Value, "progress")
    End Sub

    Public Sub JuliaModeRendersTheConstantsSet()
        f.CheckBox3.Checked = True : f.RadioButton1.Checked = True
        f.TextBox3.Text = "0" : f.TextBox4.Text = "0"
        Render(-1.5, 1.5, -1.5, 1.5)
        ' Julia mode is cleared before the assertions, so a failing check cannot leave it on for
        ' later tests.
        f.CheckBox3.Checked = False
        ' The Julia set of c = 0 is the unit disc: x = 0.75 is inside, x = 1.3 is not.
        Same(CDbl(f.TrackBar4.Value), mFractal(192, 128), "inside the unit disc")
        ' Over -1.5 to 1.5, pixel 192 is -1.5 + 192 * 3 / 256 = 0.75 and pixel 240 is 1.3125.
        Check(mFractal(240, 128) < 10, "outside the unit disc escapes")
        ' Repeated squaring of 0.75 tends to 0, so the expected distance equals the starting
        ' value, 0.75.
        Same(0.75, Math.Round(rr(192, 128), 6), "distance of the orbit's end from its start")
        ' Swap Sets takes the centre as it is at Render, also when it changed after the choice.
        f.TextBox1.Text = "-1" : f.TextBox2.Text = "0"
        f.ComboBox1.SelectedItem = "Swap Sets"
        ' For c = -1, the real point 1.3125 stays bounded, so an escape at pixel 240 shows that
        ' the centre read at Render (0, 0) was used.
        f.TextBox1.Text = "0"
        f.CheckBox3.Checked = True
        Render(-1.5, 1.5, -1.5, 1.5)
        f.CheckBox3.Checked = False
        Check(mFractal(240, 128) < 10, "the set of the swapped point c = 0")
    End Sub

    Public Sub SmoothingGivesFractionalCounts()
        f.CheckBox6.Checked = True
        Render(-2, 1, -1.5, 1.5)
        f.CheckBox6.Checked = False
        Dim fractional = 0
        For x = 0 To 255
            ' Row 20 is at y of about -1.27, so most of its pixels escape and can take a
            ' fractional smoothed count.
            If mFractal(x, 20) <> Math.Floor(mFractal(x, 20)) Then fractional += 1
        Next
        Check(fractional > 100, "fractional escape counts")
    End Sub

    Public Sub PresetsFillTheConstants()
        Same(11, f.ComboBox1.Items.Count, "presets")
        f.ComboBox1.SelectedItem = "Douadys Rabbit"
        Same("-0.123", f.TextBox3.Text, "real part") : Same("0.745", f.TextBox4.Text, "imaginary part")
        f.TextBox1.Text = "0.3" : f.TextBox2.Text = "-0.2"
        f.ComboBox1.SelectedItem = "Swap Sets"
        Same("0.3", f.TextBox3.Text, "swapped real part") : Same("-0.2", f.TextBox4.Text, "swapped imaginary part")
        ' SelectedItem raises a change only when the item differs, so leaving Start Up selected
        ' lets a later choice of Swap Sets take effect.
        f.ComboBox1.SelectedItem = "Start Up"
    End Sub

    Public Sub DragZoomSetsTheDraggedBoxAndButton3UndoesIt()
        Render(-1.5, 1.5, -1.5, 1.5)
        Raise(f.PictureBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 64, 64, 0))
        Raise(f.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 128, 128, 0))
        ' The drag from (64, 64) to (128, 128) gives a 64 by 64 box.
        Same(New Rectangle(64, 64, 64, 64), Rct, "the red box")
        Raise(f.PictureBox1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 128, 128, 0))
        ' With 3/256 per pixel, 64 pixels is 0.75, so x runs from -1.5 + 0.75 = -0.75 to -1.5 +
        ' 1.5 = 0, with centre -0.375. A width of 3 shrunk to 0.75 is the X 4.
        Same("-0.75", f.Txtxmin1.Text, "x min") : Same("0", f.txtxmax1.Text, "x max")
        Same("-0.75", f.txtymin1.Text, "y min") : Same("0", f.txtymax1.Text, "y max")
        Same("-0.375", f.TextBox1.Text, "centre x")
        Same("Magnification = X 4", f.Label16.Text, "magnification")
        f.Button3.PerformClick()
        Same("-1.5", f.Txtxmin1.Text, "x min after undo") : Same("1.5", f.txtymax1.Text, "y max after undo")
    End Sub

    Public Sub HalfBoxShowsAQuarterOfThePicture()
        ' The expected box is half the 256 width on each side, so a quarter of the picture, placed
        ' at the origin even though the drag started at (10, 10).
        f.CheckBox5.Checked = True
        Raise(f.PictureBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Raise(f.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 20, 20, 0))
        f.CheckBox5.Checked = False
        Same(New Rectangle(0, 0, 128, 128), Rct, "the half box")
    End Sub

    Public Sub Button4ZoomsByTheFactor()
        ' The sequence option is off, so Button4 zooms only once: a width of 4 halved to 2 about
        ' centre 0 gives -1 to 1.
        f.CheckBox8.Checked = False
        Render(-2, 2, -2, 2)
        f.TextBox6.Text = "2"
        f.Button4.PerformClick()
        Same("-1", f.Txtxmin1.Text, "x min") : Same("1", f.txtxmax1.Text, "x max")
        Same("Magnification = X 1.5", f.Label16.Text, "magnification")
    End Sub

    Public Sub ZoomSequenceSavesEachFrame()
        Render(-2, 2, -2, 2)
        Dim name = TempFile("zoom.bmp")
        ' Earlier frames are deleted so the existence checks see only the frames this run writes.
        For Each old In Directory.GetFiles(Path.GetDirectoryName(name), "zoom*.bmp") : File.Delete(old) : Next
        f.CheckBox8.Checked = True : f.CheckBox1.Checked = True : f.TextBox7.Text = "2"
        FileAnswer = name
        f.Button4.PerformClick()
        FileAnswer = Nothing : f.CheckBox1.Checked = False
        Check(File.Exists(TempFile("zoom1.bmp")) AndAlso File.Exists(TempFile("zoom2.bmp")), "two frames saved")
        ' Two halvings take the width from 4 to 2 to 1 about centre 0, so x min ends at -0.5.
        Same("-0.5", f.Txtxmin1.Text, "x min after two zooms")
        Same("No. Zoom Frames = 1", f.Label18.Text, "frame count")
        Check(Messages.Contains("Zoom Frame Sequence Complete"), "the completion message")
        Check(Not f.CheckBox8.Checked AndAlso f.TextBox7.Text = "1", "the sequence option cleared")
    End Sub

    Public Sub PansMoveTheViewByThePercent()
        Render(-2, 1, -1.5, 1.5)
        f.TextBox5.Text = "10"
        f.Button5.PerformClick()
        ' Ten percent of the width 3 is 0.3, so right moves x min from -2 to -1.7. Rounding to ten
        ' places absorbs the floating-point error of the repeated additions.
        Same(-1.7, Math.Round(CDbl(f.Txtxmin1.Text), 10), "x min after right")
        f.Button6.PerformClick()
        Same(-2.0, Math.Round(CDbl(f.Txtxmin1.Text), 10), "x min after left")
        f.Button7.PerformClick()
        ' The height is also 3, so up moves y max from 1.5 to 1.8.
        Same(1.8, Math.Round(CDbl(f.txtymax1.Text), 10), "y max after up")
        f.Button8.PerformClick()
        Same(1.5, Math.Round(CDbl(f.txtymax1.Text), 10), "y max after down")
        Same("-2", f.Txtxmin1.Text.Substring(0, 2), "x unchanged by up and down")
    End Sub

    Public Sub Button2ResetsTheView()
        f.TrackBar1.Value = 256
        f.Txtxmin1.Text = "0.1"
        f.Button2.PerformClick()
        ' The typed 0.1 is overwritten: the reset bounds are -1.75 to 1.25, with centre -0.25.
        Same("-1.75", f.Txtxmin1.Text, "x min") : Same("1.25", f.txtxmax1.Text, "x max")
        Same("-0.25", f.TextBox1.Text, "centre x") : Same("0", f.TextBox2.Text, "centre y")
        Same("Magnification = 1", f.Label16.Text, "magnification")
        ' Pixel 128 is -1.75 + 128 * 3 / 256 = -0.25 on the real axis, inside the set, so it holds
        ' the full iteration count.
        Same(CDbl(f.TrackBar4.Value), mFractal(128, 128), "the reset view rendered")
    End Sub

    Public Sub SliderLabelsFollowTheSliders()
        f.TrackBar1.Value = 700
        Raise(f.TrackBar1, "OnScroll", EventArgs.Empty)
        Same(768, f.TrackBar1.Value, "snapped resolution")
        Same("768 Pixels", f.Label10.Text, "resolution label")
        f.TrackBar9.Value = 5
        Raise(f.TrackBar9, "OnScroll", EventArgs.Empty)
        Same("Bailout = 10^5", f.Label9.Text, "bailout label")
        f.TrackBar9.Value = 3
        f.TrackBar4.Value = 150
        Raise(f.TrackBar4, "OnScroll", EventArgs.Empty)
        Same("150 Iterations", f.Label5.Text, "iterations label")
        ' Restores 200 iterations and 256 pixels for the tests that follow.
        f.TrackBar4.Value = 200 : f.TrackBar1.Value = 256
    End Sub

    Public Sub OpenImageGreysItAndSaveWritesIt()
        f.TrackBar1.Value = 256
        newimage = Nothing
        ' A first click with newimage cleared and no file prepared; the test needs it only to
        ' finish without throwing.
        f.FileToolStripMenuItem.PerformClick()
        Dim source = TempFile("open.bmp")
        Using b As New Bitmap(256, 256)
            For x = 0 To 255
                For y = 0 To 255
                    b.SetPixel(x, y, Color.FromArgb(x, 0, 255 - x))
                Next
            Next
            b.Save(source, Imaging.ImageFormat.Bmp)
        End Using
        FileAnswer = source
        f.FileToolStripMenuItem.PerformClick()
        ' Each pixel is (x, 0, 255 - x), so its channel sum is always 255 and its grey is 255 / 3
        ' = 85. This makes the lowest and highest values equal and lohidif 0.
        Same(85.0, mFractal(0, 10), "grey of blue") : Same(85.0, mFractal(255, 10), "grey of red")
        Same(0.0, lohidif, "one grey over the whole image")
        Same(256, newimage.Width, "the image drawn")
        Dim saved = TempFile("saved.bmp")
        File.Delete(saved)
        FileAnswer = saved
        f.SaveBmpToolStripMenuItem.PerformClick()
        FileAnswer = Nothing
        Check(File.Exists(saved), "the saved image")
        Using small As New Bitmap(100, 100) : small.Save(source, Imaging.ImageFormat.Bmp) : End Using
        FileAnswer = source
        f.FileToolStripMenuItem.PerformClick()
        FileAnswer = Nothing
        ' A 100 by 100 image fills no cell as far out as (200, 200), which stays 0.
        Same(0.0, mFractal(200, 200), "no grey beyond a smaller image")
    End Sub

    Public Sub Draw1AppliesContrastAndBrightnessClamped()
        f.TrackBar1.Value = 256
        Render(-2, 1, -1.5, 1.5)
        Forms.Preview.TrackBar33.Value = 256
        Forms.Preview.TrackBar3.Value = 100
        Forms.Preview.TrackBar6.Value = -256
        Forms.Preview.draw1()
        ' The sliders are put back before the assertions, so a failure does not carry these
        ' settings into other renders.
        Forms.Preview.TrackBar33.Value = 0 : Forms.Preview.TrackBar3.Value = 10 : Forms.Preview.TrackBar6.Value = 0
        Dim corner = newimage.GetPixel(0, 0)
        Same(255, CInt(corner.R), "red raised to the top")
        Same(0, CInt(corner.B), "blue lowered to the bottom")
        ' A pixel a little above the lowest value: green goes from its level to ten times it.
        Dim x = Enumerable.Range(0, 256).First(Function(p) (mFractal(p, 128) - lovalue) / lohidif * 255 > 30 AndAlso (mFractal(p, 128) - lovalue) / lohidif * 255 < 200)
        Same(255, CInt(newimage.GetPixel(x, 128).G), "green contrast ten times")
    End Sub

    Public Sub TIAShowsItsWindowAndChangesTheRender()
        f.CheckBox6.Checked = True
        Render(-2, 1, -1.5, 1.5)
        ' mFractal is cloned because every Render overwrites the shared grid.
        Dim plain = CType(mFractal.Clone(), Double(,))
        f.CheckBox40.Checked = True
        Check(Forms.TIA.Visible, "the TIA window shown")
        Render(-2, 1, -1.5, 1.5)
        Dim triangle = CType(mFractal.Clone(), Double(,))
        Forms.TIA.RadioButton21.Checked = True
        Render(-2, 1, -1.5, 1.5)
        Dim stripe = CType(mFractal.Clone(), Double(,))
        Forms.TIA.RadioButton22.Checked = True
        Render(-2, 1, -1.5, 1.5)
        ' RadioButton20 is selected again so the TIA window is left on its first choice before
        ' being hidden.
        Forms.TIA.RadioButton20.Checked = True
        f.CheckBox40.Checked = False : f.CheckBox6.Checked = False
        Check(Not Forms.TIA.Visible, "the TIA window hidden again")
        Check(plain(40, 40) <> triangle(40, 40), "triangle inequality average changes the render")
        Check(triangle(40, 40) <> stripe(40, 40), "stripe average differs")
        Check(stripe(40, 40) <> mFractal(40, 40), "curvature average differs")
    End Sub

    Public Sub PanelMenusOpenPreviewWithTheirPanel()
        Dim panels As New Dictionary(Of ToolStripMenuItem, GroupBox) From {
            {f.RGBToolStripMenuItem, Forms.Preview.GroupBox1}, {f.HSLToolStripMenuItem, Forms.Preview.Groupbox2},
            {f.TopographicToolStripMenuItem, Forms.Preview.GroupBox3}, {f.TransferFunctionsToolStripMenuItem, Forms.Preview.GroupBox4},
            {f.RankOrderToolStripMenuItem, Forms.Preview.GroupBox5}, {f.KernelOperatorsToolStripMenuItem, Forms.Preview.GroupBox7},
            {f.EscapeTimeOrbitVectorToolStripMenuItem, Forms.Preview.GroupBox11}, {f.MusicalSequenceToolStripMenuItem, Forms.Preview.GroupBox10},
            {f.FindSequenceToolStripMenuItem, Forms.Preview.GroupBox13}}
        For Each item In panels
            ' Each menu item is clicked in turn, and each must leave its own panel at (12, 280),
            ' visible and alone among the nine at x = 12.
            item.Key.PerformClick()
            Check(Forms.Preview.Visible, "Preview open for " & item.Key.Text)
            Same(New Point(12, 280), item.Value.Location, item.Key.Text & " panel place")
            Check(item.Value.Visible, item.Key.Text & " panel shown")
            Same(1, panels.Values.Where(Function(g) g.Visible AndAlso g.Location.X = 12).Count(), item.Key.Text & " alone at the left")
        Next
        Forms.Preview.Hide()
    End Sub

End Class
