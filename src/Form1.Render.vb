' Renders an escape-time fractal of z² + c into a square grid of values and runs the form's
' controls around it. Button1_Click reads the viewing window, bailout and iteration limit from the
' controls, visits every pixel and calls Calculate. Calculate recurses once per iteration and
' leaves the escape count, plus the smoothing and averaging sums, in form-level fields; the
' finished mFractal grid then goes to Preview.draw1. The form-level x and y serve as the render
' loop's pixel indices, as the indices Calculate writes rr at, and as the press point stored by
' the mouse handlers, which turn a drag into new window bounds for the next render. The menu
' handlers choose one visible Preview group box and move the others far off.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim SelectRect As New Rectangle()
    Dim ps As New System.Drawing.Point
    Dim pe As New System.Drawing.Point

    ''' <summary>
    ''' WithEvents lets the Handles clause on prntDoc_PrintPage bind to this document's PrintPage
    ''' event.
    ''' </summary>
    Friend WithEvents prntDoc As New Printing.PrintDocument

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Prints the picture's BackgroundImage at the page's top-left corner, at its own size.
    ''' </summary>
    Private Sub prntDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prntDoc.PrintPage
        e.Graphics.DrawImage(PictureBox1.BackgroundImage, 0, 0)
    End Sub

    ''' <summary>
    ''' Button1_Click compares ComboBox1.Text with "Swap Sets" and sets it to "New", so those two
    ''' entries must match the literals used there.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ComboBox1.Items.Add("Start Up")
        ComboBox1.Items.Add("Dendrite Fractal")
        ComboBox1.Items.Add("Douadys Rabbit")
        ComboBox1.Items.Add("San Marco Fractal")
        ComboBox1.Items.Add("Siegel Disc")
        ComboBox1.Items.Add("Circle")
        ComboBox1.Items.Add("Lyra")
        ComboBox1.Items.Add("Galaxies")
        ComboBox1.Items.Add("Blob")
        ComboBox1.Items.Add("Swap Sets")
        ComboBox1.Items.Add("New")
    End Sub

    ''' <summary>
    ''' Computes one full frame into mFractal, then calls Preview.draw1 to display it. The grid is
    ''' TrackBar1.Value pixels square, and every pixel's value comes from Calculate plus the
    ''' optional smoothing below.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        drawflag1 = 1
        PictureBox1.Image = Nothing
        PictureBox1.BackColor = System.Drawing.Color.Empty
        PictureBox1.Invalidate()
        ' ReDim with bound N gives indices 0..N in each dimension, so the 0..N-1 pixel loop stays
        ' inside both arrays.
        ReDim mFractal(TrackBar1.Value, TrackBar1.Value) : drawflag = False
        ReDim rr(TrackBar1.Value, TrackBar1.Value)
        iterationlimit = TrackBar4.Value
        ' The swap below rewrites TextBox3 and TextBox4 and reads them again.
        ja = TextBox3.Text
        jb = TextBox4.Text
        jy = TextBox2.Text
        ' With CheckBox3 checked, the view resets to the ±1.5 square and the current centre
        ' (TextBox1/2) becomes the constant ja, jb that Calculate uses.
        If ComboBox1.Text = "Swap Sets" And CheckBox3.Checked Then
            txtxmax1.Text = 1.5
            Txtxmin1.Text = -1.5
            txtymax1.Text = 1.5
            txtymin1.Text = -1.5
            TextBox3.Text = TextBox1.Text
            TextBox4.Text = TextBox2.Text
            ja = TextBox3.Text : jb = TextBox4.Text
            ComboBox1.Text = "New"
        End If

        ' Without CheckBox3, a ±1.5 window is centred on the old TextBox1/2 point, and TextBox3/4
        ' move into TextBox1/2. Example: centre (0.3, -0.2) gives x from -1.2 to 1.8 and y from
        ' -1.7 to 1.3.
        If ComboBox1.Text = "Swap Sets" And CheckBox3.Checked = False Then

            Dim inVal1 As Double
            inVal1 = TextBox1.Text
            Dim inVal2 As Double
            inVal2 = TextBox2.Text


            TextBox1.Text = TextBox3.Text
            TextBox2.Text = TextBox4.Text

            txtxmax1.Text = 1.5 + inVal1
            Txtxmin1.Text = -1.5 + inVal1
            txtymax1.Text = 1.5 + inVal2
            txtymin1.Text = -1.5 + inVal2
            ComboBox1.Text = "New"
            Label16.Text = " Magnification = 1.0"
        End If

        lovalue = 20000000000000000000000.0
        hivalue = -20000000000000000000000.0
        ' bailout is 10^TrackBar9.Value minus 6, built by repeated multiplication; for example, a
        ' value of 3 gives 1000 - 6 = 994.
        bailout = 1 : For a As Integer = 1 To TrackBar9.Value : bailout *= 10 : Next : bailout -= 6
        numiterations = 2 : drawwidth = TrackBar1.Value : DrawHeight = TrackBar1.Value
        PictureBox1.Width = drawwidth : PictureBox1.Height = DrawHeight
        PictureBox1.Refresh() : Application.DoEvents()


        Dim pseudo As Double
        MinX = CDec(Txtxmin1.Text) : MaxX = CDec(txtxmax1.Text) : MinY = CDec(txtymin1.Text) : MaxY = CDec(txtymax1.Text)


        Dim stepX As Double, stepY As Double, plotreal As Double, plotimag As Double


        ' Both steps are made positive, so the scan always moves upward from MinX and MinY
        ' whatever order the bounds were typed in. Example: 4 units over 512 pixels gives a step
        ' of 0.0078125.
        stepX = (MaxX - MinX) / drawwidth : If stepX < 0 Then stepX = -stepX
        stepY = (MaxY - MinY) / DrawHeight : If stepY < 0 Then stepY = -stepY
        plotreal = MinX : plotimag = MinY

        lovalue = 1000000000000000.0
        hivalue = 0
        ' Both loops run to drawwidth - 1; this is the full height only because DrawHeight was set
        ' equal to drawwidth above. The loops reuse the form-level x and y, which Calculate reads
        ' when it writes rr(x, y).
        For y = 0 To drawwidth - 1
            For x = 0 To drawwidth - 1
                count = Calculate(plotreal, plotimag, 0, 0, 0)
                ' The average of the per-step terms (sumav) is blended with the average one step
                ' earlier (sumav2). The weight is the fractional escape pseudo + 1, and sumav is
                ' cleared for the next pixel.
                If CheckBox6.Checked And CheckBox40.Checked Then
                    ' When r0 <= 1 or count <= 1, pseudo is 0 and count is the last average.
                    sumav /= numiterations : sumav2 /= (numiterations - 1) : If r0 > 1 And count > 1 Then pseudo = (1 / Math.Log(2.0)) * Math.Log(Math.Log(bailout) / Math.Log(r0)) Else pseudo = 0
                    count = sumav2 + (pseudo + 1) * (sumav - sumav2) : sumav = 0
                End If
                ' Fractional escape count: count + 1 + log2(ln bailout / ln r0). With r0 equal to
                ' bailout, the count rises by exactly 1. With r0 equal to bailout squared, the
                ' ratio is 0.5 and log2 gives -1, so count is unchanged.
                If CheckBox6.Checked And Not CheckBox40.Checked Then If r0 > 1 Then count = count + 1 + (1 / Math.Log(2.0)) * Math.Log(Math.Log(bailout) / Math.Log(r0))


                ' Because of the Else If, a value that lowers lovalue is never tested against
                ' hivalue. The range is taken before the clamp below, so lovalue can be negative
                ' while mFractal stores 0.
                If count < lovalue Then lovalue = count Else If count > hivalue Then hivalue = count

                lohidif = hivalue - lovalue + 1
                If count <= 0 Then count = 0
                mFractal(x, y) = count

                plotreal += stepX
            Next
            plotreal = MinX : plotimag += stepY
            ' Percentage of rows finished; row 128 of 256 shows 50.
            ProgressBar1.Value = Int(y / DrawHeight * 100)
        Next
        Preview.draw1()

    End Sub

    ''' <summary>
    ''' Triggers frmMain's cmdCloseMidi button before this form closes.
    ''' </summary>
    Private Sub CloseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem1.Click
        frmMain.cmdCloseMidi.PerformClick()
        Me.Close()
    End Sub


    ''' <summary>
    ''' Performs one iteration per call: z becomes z² + c, with (CurX, CurY) as z and (OrigX, OrigY)
    ''' as c. It returns the iteration count when z escapes or the limit is reached. Call it with
    ''' counter = 0 to start a pixel. r0, sumav, sumav2 and numiterations are left behind for
    ''' Button1_Click to read.
    ''' </summary>
    Function Calculate(ByVal OrigX As Double, ByVal OrigY As Double, ByVal CurX As Double, ByVal CurY As Double, ByVal counter As Double) As Double
        Dim r1 As Double, r2 As Double, t1 As Double, t2 As Double
        ' The starting point is kept through the recursive calls.
        Static oX As Double, oY As Double
        If counter = 0 Then oX = OrigX : oY = OrigY

        ' Julia-style modes, applied only on the first call. RadioButton1 starts z at the pixel
        ' and fixes c at (ja, jb). RadioButton2 starts z at (pixel x, jy) and uses c = (pixel y,
        ' jb). RadioButton3 starts z at (pixel x, jy) and uses c = (ja, pixel y).
        If counter = 0 And CheckBox3.Checked Then
            If RadioButton1.Checked Then CurX = OrigX : CurY = OrigY : OrigX = ja : OrigY = jb
            If RadioButton2.Checked Then CurX = OrigX : CurY = jy : OrigX = OrigY : OrigY = jb
            If RadioButton3.Checked Then CurX = OrigX : CurY = jy : OrigX = ja : OrigY = OrigY
        End If
        ' Stops once either component falls below -1e22; only the negative direction is tested
        ' here.
        If CurX < -1.0E+22 Then Return counter
        If CurY < -1.0E+22 Then Return counter


        ' Main escape time fractal function: f(z)^n + c
        a = CurX * CurX - CurY * CurY + OrigX
        b = 2 * CurX * CurY + OrigY
        r0 = a ^ 2 + b ^ 2
        ' The escape test uses |a² − b²| rather than r0, while r0 keeps the full squared modulus
        ' that the smoothing formulas in Button1_Click use.
        If Math.Abs(a * a - b * b) >= bailout Then Return counter

        If counter >= iterationlimit Then rr(x, y) = Math.Pow(Math.Pow(oX - CurX, 2) + Math.Pow(oY - CurY, 2), 0.5) : Return counter
        counter += 1



        rr(x, y) = Math.Pow(Math.Pow(oX - CurX, 2) + Math.Pow(oY - CurY, 2), 0.5)
        ' sumav2 keeps the sum as it stood before this step's term is added, giving the two
        ' consecutive averages that Button1_Click interpolates between.
        sumav2 = sumav
        If CheckBox40.Checked And TIA.RadioButton20.Checked Then
            ' Terms are added only inside a window set as percentages of the iteration limit.
            ' Example: TrackBar102 = 10, TrackBar103 = 90 and a limit of 200 accept counters 21 to
            ' 179.
            If counter > TIA.TrackBar102.Value * TrackBar4.Value / 100 And counter < TIA.TrackBar103.Value * TrackBar4.Value / 100 Then
                ' r1 is |c| and r2 is |z² + c|. t1 becomes |z²| − |c|, and the term adds |r2 − t1|
                ' / (2·r1). A zero r1 is replaced by 1e-5 only after t1 has been computed.
                r1 = Math.Pow(Math.Pow(OrigX, 2) + Math.Pow(OrigY, 2), 0.5)
                r2 = Math.Pow(Math.Pow(a, 2) + Math.Pow(b, 2), 0.5)
                t1 = Math.Pow(Math.Pow(CurX, 2) - Math.Pow(CurY, 2), 2) + Math.Pow(2 * CurX * CurY, 2)
                t1 = Math.Pow(t1, 0.5) : t1 = t1 - r1
                If r1 = 0 Then r1 = 1 / 100000
                sumav += (Math.Abs(r2 - t1)) / (2 * r1)
            End If
        End If


        If CheckBox40.Checked And TIA.RadioButton21.Checked Then
            If counter > TIA.TrackBar102.Value / 100 * TrackBar4.Value And counter < TIA.TrackBar103.Value * TrackBar4.Value / 100 Then
                r1 = Math.Pow(Math.Pow(OrigX, 2) + Math.Pow(OrigY, 2), 0.5)
                r2 = Math.Pow(Math.Pow(a, 2) + Math.Pow(b, 2), 0.5)
                t1 = Math.Pow(Math.Pow(CurX, 2) - Math.Pow(CurY, 2), 2) + Math.Pow(2 * CurX * CurY, 2)
                t1 = Math.Pow(t1, 0.5) : t1 = t1 - r1
                If r1 = 0 Then r1 = 1 / 1000000000
                If Not CurX = 0 Then
                    ' Adds a value in [0, 1]: ½ + ½·sin(k·θ), where θ = atan(|y|/|x|) lies in [0,
                    ' π/2) and k comes from TIA.TrackBar106. Points with x = 0 add nothing.
                    sumav += 1 / 2 + 1 / 2 * Math.Sin(TIA.TrackBar106.Value * Math.Atan(Math.Abs(CurY) / Math.Abs(CurX)))
                End If
            End If
        End If

        ' This mode needs counter above 2 so that Lc(counter - 2) exists. It stores atan(b/a) for
        ' each step and adds the ratio of the last two angle changes.
        If CheckBox40.Checked And TIA.RadioButton22.Checked And counter < 1000000 And counter > 2 Then
            If counter > TIA.TrackBar102.Value * TrackBar4.Value / 100 And counter < TIA.TrackBar103.Value * TrackBar4.Value / 100 Then
                Lc(counter) = Math.Atan(b / a)

                If Math.Abs((Lc(counter - 1) - Lc(counter - 2))) = 0 Then Lc(counter - 1) = Lc(counter - 2) + 0.00001
                t1 = Math.Abs(Lc(counter) - Lc(counter - 1))
                t2 = Math.Abs(Lc(counter - 1) - Lc(counter - 2))
                If t2 = 0 Then t2 = 0.000001
                sumav += t1 / t2


            End If
        End If
        ' Button1_Click divides sumav by this value and sumav2 by one less, so it must track the
        ' number of averaged steps.
        numiterations = counter + 1

        ' On this path, the form-level count, as last assigned in Button1_Click, is added rather
        ' than counter.
        If Not CheckBox40.Checked And CheckBox6.Checked Then sumav += count
        ' Each iteration is one more nested call, so the call depth equals the iteration count
        ' reached.
        Return Calculate(OrigX, OrigY, a, b, counter)

    End Function

    ''' <summary>
    ''' Snaps the resolution to a multiple of 256. CInt rounds halves to even, so 384 gives 512 (1.5
    ''' → 2) while 640 also gives 512 (2.5 → 2); values below 128 snap to 0.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        TrackBar1.Value = 256 * CInt(TrackBar1.Value / 256)
        Label10.Text = TrackBar1.Value & " Pixels"
    End Sub


    Private Sub TrackBar9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar9.Scroll
        Label9.Text = "Bailout = 10^" & TrackBar9.Value
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        Label5.Text = TrackBar4.Value & " Iterations"
    End Sub

    ''' <summary>
    ''' Records the press point in x, y and oX, oY for MouseMove and MouseUp. It also saves the old
    ''' Xmin..ymax values and moves Xmin and Ymin to the clicked point's fraction of the current
    ''' span.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            x = e.X : y = e.Y : End If
        aa = Xmin : bb = xmax : cc = Ymin : dd = ymax : bbbb = e.Y : aaa = Xmin : bbb = xmax : ccc = Ymin : ddd = ymax
        Xmin = (e.X / TrackBar1.Value) * (bbb - aaa) + aaa : Ymin = (e.Y / TrackBar1.Value) * (ddd - ccc) + ccc
        oX = e.X : oY = e.Y

    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' CheckBox4 draws a rubber-band box from the press point to the cursor. CheckBox5 draws a
        ' fixed box half the image size at the top-left. With neither box checked, a zero-size box
        ' at (1, 1) is drawn.
        If e.Button = Windows.Forms.MouseButtons.Left And CheckBox4.Checked Then
            Rct.X = Math.Min(x, e.X) : Rct.Y = Math.Min(y, e.Y) : Rct.Height = Math.Abs(e.Y - y) : Rct.Width = Math.Abs(e.X - x)
            PictureBox1.Refresh()
        End If
        If e.Button = Windows.Forms.MouseButtons.Left And CheckBox5.Checked Then
            Rct.X = 0 : Rct.Y = 0 : Rct.Height = drawwidth / 2 : Rct.Width = drawwidth / 2 : PictureBox1.Refresh()
        End If
        If e.Button = Windows.Forms.MouseButtons.Left And CheckBox4.Checked = False And CheckBox5.Checked = False Then
            Rct.X = 1 : Rct.Y = 1 : Rct.Height = 0 : Rct.Width = 0 : PictureBox1.Refresh()
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp

        minx1 = Txtxmin1.Text : maxx1 = txtxmax1.Text
        miny1 = txtymin1.Text : maxy1 = txtymax1.Text

        ' The new bounds come from MinX..MaxY of the last render, not from the text boxes. Ymax is
        ' Ymin plus the x width, so the window stays square whatever the vertical drag. Example:
        ' 512 px over -2..2, press at (128, 256) and release at x = 384 give x -1..1 and y 0..2.
        nX1 = oX / TrackBar1.Value * (MaxX - MinX) + MinX : Txtxmin1.Text = nX1
        nX2 = e.X / TrackBar1.Value * (MaxX - MinX) + MinX : txtxmax1.Text = nX2
        nX3 = MinY + oY / TrackBar1.Value * (MaxY - MinY) : txtymin1.Text = nX3
        nX4 = nX3 + (nX2 - nX1) : txtymax1.Text = nX4
        TextBox1.Text = (Val(txtxmax1.Text) + Val(Txtxmin1.Text)) / 2 : TextBox2.Text = (Val(txtymax1.Text) + Val(txtymin1.Text)) / 2
        ' Magnification is 3 divided by the new x width, rounded to two places: a width of 2 shows
        ' 1.5, and the ±1.5 default shows 1.0.
        Label16.Text = "Magnification = X " & Math.Round(300 / (txtxmax1.Text - Txtxmin1.Text)) / 100
        If CheckBox100.Checked Then Fractalseq.Show() : Fractalseq.Button27.PerformClick()
    End Sub

    ''' <summary>
    ''' Draws the selection rectangle Rct in red over the image on every repaint that MouseMove
    ''' triggers.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        e.Graphics.DrawRectangle(Pens.Red, Rct)
    End Sub

    Private Sub PreviewWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Preview.Show() : Preview.GroupBox1.Hide()
    End Sub

    Private Sub LinearOperatorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Shows only GroupBox1 at (12, 280) and hides the other eight boxes while moving them to
    ''' distant coordinates. The Topographic, Transfer Functions and Rank Order handlers follow the
    ''' same pattern for GroupBox3, GroupBox4 and GroupBox5.
    ''' </summary>
    Private Sub RGBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RGBToolStripMenuItem.Click
        Preview.Show() : Preview.GroupBox1.Visible = True : Preview.GroupBox1.Location = New Point(12, 280)
        Preview.GroupBox7.Visible = False : Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.Groupbox2.Visible = False : Preview.Groupbox2.Location = New Point(1383, 181)
        Preview.GroupBox3.Visible = False : Preview.GroupBox3.Location = New Point(2383, 181)
        Preview.GroupBox4.Visible = False : Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = False : Preview.GroupBox5.Location = New Point(4383, 280)
        Preview.GroupBox11.Visible = False : Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.GroupBox10.Visible = False : Preview.GroupBox10.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False : Preview.GroupBox13.Location = New Point(6112, 280)
        Preview.BringToFront()
    End Sub

    Private Sub TopographicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopographicToolStripMenuItem.Click
        Preview.Show() : Preview.GroupBox3.Visible = True : Preview.GroupBox3.Location = New Point(12, 280)
        Preview.GroupBox7.Visible = False : Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.GroupBox1.Visible = False : Preview.GroupBox1.Location = New Point(1383, 181)
        Preview.Groupbox2.Visible = False : Preview.Groupbox2.Location = New Point(2383, 181)
        Preview.GroupBox4.Visible = False : Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = False : Preview.GroupBox5.Location = New Point(4383, 280)
        Preview.GroupBox11.Visible = False : Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.GroupBox10.Visible = False : Preview.GroupBox10.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False : Preview.GroupBox13.Location = New Point(6112, 280)
        Preview.BringToFront()
    End Sub

    Private Sub TIAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Unlike the handlers beside it, this one leaves every listed group box hidden.
        Preview.Show() : Preview.GroupBox3.Visible = False : Preview.GroupBox3.Location = New Point(5152, 280)
        Preview.GroupBox7.Visible = False : Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.GroupBox1.Visible = False : Preview.GroupBox1.Location = New Point(1383, 181)
        Preview.Groupbox2.Visible = False : Preview.Groupbox2.Location = New Point(2383, 181)
        Preview.GroupBox4.Visible = False : Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = False : Preview.GroupBox5.Location = New Point(4383, 280)
        Preview.GroupBox11.Visible = False : Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.GroupBox10.Visible = False : Preview.GroupBox10.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False : Preview.GroupBox13.Location = New Point(6112, 280)
        Preview.BringToFront()
    End Sub

    ''' <summary>
    ''' Resets the lo/hi range sentinels and shows or hides the TIA form that supplies the averaging
    ''' settings. Button1_Click resets both sentinels again before each render.
    ''' </summary>
    Private Sub CheckBox40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox40.CheckedChanged

        If CheckBox40.Checked = False Then lovalue = 2000000000 : hivalue = -2000000000 : TIA.Visible = False
        If CheckBox40.Checked = True Then lovalue = 2.0E+20 : hivalue = -2.0E+20 : TIA.Visible = True
    End Sub

    Private Sub TransferFunctionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferFunctionsToolStripMenuItem.Click
        Preview.Show() : Preview.GroupBox3.Visible = False : Preview.GroupBox3.Location = New Point(2383, 181)
        Preview.GroupBox1.Visible = False : Preview.GroupBox1.Location = New Point(1383, 181)
        Preview.Groupbox2.Visible = False : Preview.Groupbox2.Location = New Point(4383, 280)
        Preview.GroupBox7.Visible = False : Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.GroupBox4.Visible = True : Preview.GroupBox4.Location = New Point(12, 280)
        Preview.GroupBox5.Visible = False : Preview.GroupBox5.Location = New Point(4283, 280)
        Preview.GroupBox11.Visible = False : Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.GroupBox10.Visible = False : Preview.GroupBox10.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False : Preview.GroupBox13.Location = New Point(6112, 280)

        Preview.BringToFront()

    End Sub

    Private Sub RankOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RankOrderToolStripMenuItem.Click
        Preview.Show() : Preview.GroupBox3.Visible = False : Preview.GroupBox3.Location = New Point(2383, 181)
        Preview.GroupBox1.Visible = False : Preview.GroupBox1.Location = New Point(1383, 181)
        Preview.Groupbox2.Visible = False : Preview.Groupbox2.Location = New Point(4383, 280)
        Preview.GroupBox4.Visible = False : Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = True : Preview.GroupBox5.Location = New Point(12, 280)
        Preview.GroupBox7.Visible = False : Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.GroupBox11.Visible = False : Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.GroupBox10.Visible = False : Preview.GroupBox10.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False : Preview.GroupBox13.Location = New Point(6112, 280)
        Preview.BringToFront()
    End Sub

End Class
