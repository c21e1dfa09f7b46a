' The Preview form holds designer-built controls and a set of public working fields, and draw1
' renders the value grid mFractal as a square bitmap. draw1 takes its size from Form1.drawwidth,
' scales each grid value over lovalue to lovalue + lohidif, and applies per-channel contrast and
' brightness from six of the sliders. It builds newimage and hands it to Form1.PictureBox1.
' mFractal, lovalue and lohidif must already hold a grid and its range before draw1 is called.
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Preview
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label8 As Label
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' In draw1, TrackBar8 is blue contrast and TrackBar6 blue brightness; TrackBar3 and TrackBar4
    ''' do the same for green, and TrackBar1 and TrackBar33 for red.
    ''' </summary>
    Friend WithEvents TrackBar6 As TrackBar
    Friend WithEvents TrackBar8 As TrackBar
    Friend WithEvents TrackBar4 As TrackBar
    Friend WithEvents TrackBar3 As TrackBar
    Friend WithEvents TrackBar33 As TrackBar
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents TrackBar12 As TrackBar
    Friend WithEvents TrackBar11 As TrackBar
    Friend WithEvents TrackBar9 As TrackBar
    Friend WithEvents TrackBar13 As TrackBar
    Friend WithEvents Groupbox2 As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TrackBar44 As TrackBar
    Friend WithEvents TrackBar14 As TrackBar
    Friend WithEvents TrackBar15 As TrackBar
    Friend WithEvents TrackBar23 As TrackBar
    Friend WithEvents TrackBar16 As TrackBar
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TrackBar30 As TrackBar
    Friend WithEvents RadioButton10 As RadioButton
    Friend WithEvents RadioButton9 As RadioButton
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label18 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TrackBar10 As TrackBar
    Friend WithEvents TrackBar5 As TrackBar
    Friend WithEvents TrackBar2 As TrackBar
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RadioButton13 As RadioButton
    Friend WithEvents RadioButton12 As RadioButton
    Friend WithEvents RadioButton11 As RadioButton
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents TrackBar20 As TrackBar
    Friend WithEvents TrackBar21 As TrackBar
    Friend WithEvents TrackBar22 As TrackBar
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents RadioButton56 As RadioButton
    Friend WithEvents RadioButton55 As RadioButton
    Friend WithEvents RadioButton54 As RadioButton
    Friend WithEvents RadioButton53 As RadioButton
    Friend WithEvents RadioButton52 As RadioButton
    Friend WithEvents RadioButton51 As RadioButton
    Friend WithEvents RadioButton50 As RadioButton
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label22 As Label
    Friend WithEvents TextBox108 As TextBox
    Friend WithEvents TextBox107 As TextBox
    Friend WithEvents TextBox106 As TextBox
    Friend WithEvents TextBox105 As TextBox
    Friend WithEvents TextBox104 As TextBox
    Friend WithEvents TextBox103 As TextBox
    Friend WithEvents TextBox102 As TextBox
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents TextBox100 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents CheckBox105 As CheckBox
    Friend WithEvents CheckBox101 As CheckBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents TrackBar101 As TrackBar
    Friend WithEvents TrackBar109 As TrackBar
    Friend WithEvents RadioButton16 As RadioButton
    Friend WithEvents RadioButton15 As RadioButton
    Friend WithEvents RadioButton14 As RadioButton
    Friend WithEvents Label26 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label35 As Label
    Friend WithEvents TrackBar128 As TrackBar
    Friend WithEvents Label34 As Label
    Friend WithEvents TrackBar129 As TrackBar
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents RadioButton33 As RadioButton
    Friend WithEvents RadioButton31 As RadioButton
    Friend WithEvents RadioButton32 As RadioButton
    Friend WithEvents RadioButton30 As RadioButton
    Friend WithEvents Label33 As Label
    Friend WithEvents TrackBar127 As TrackBar
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents TrackBar126 As TrackBar
    Friend WithEvents TrackBar124 As TrackBar
    Friend WithEvents TrackBar125 As TrackBar
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBox122 As CheckBox
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents Label140 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents Label143 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents Label141 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button104 As Button
    Friend WithEvents Label36 As Label
    Friend WithEvents TrackBar7 As TrackBar
    Friend WithEvents CheckBox121 As CheckBox
    Friend WithEvents Label133 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents RadioButton17 As RadioButton

    Private temp3() As Object
    Public stufractalcol(,,) As Object

    ''' <summary>
    ''' draw1 sets drawwidth and DrawHeight on every call, so their values reflect the last render
    ''' rather than any setting made here.
    ''' </summary>
    Public drawwidth As Integer
    Public DrawHeight As Integer
    Public drawwid As Integer
    Public hn As Double
    Public hw As Double
    Public diff As Double
    Public illum As Double
    Public ee As Double
    ''' <summary>
    ''' i, rred, ggreen and bblue are per-pixel working values that draw1 overwrites for every
    ''' pixel; after a render they hold the bottom-right pixel's values.
    ''' </summary>
    Public i As Double
    Public rred As Double
    Public ggreen As Double
    Public bblue As Double

    Public startagain As Integer

    ''' <summary>
    ''' Colours the grid mFractal with the RGB panel's sliders into newimage and shows it in Form1.
    ''' Each value is scaled from lovalue..lovalue + lohidif to 0..255, multiplied by its contrast / 10
    ''' and shifted by its brightness, then clamped to 0..255.
    ''' </summary>
    Public Sub draw1()
        ' The image is always square, so mFractal must be indexable from 0 to drawwidth - 1 in
        ' both dimensions, or the loop throws an out-of-range error.
        drawwidth = Form1.drawwidth : DrawHeight = drawwidth
        ' A grid of one value has no range; it is drawn at the bottom of the scale.
        Dim range As Double = lohidif : If range = 0 Then range = 1
        ' A new bitmap is made on every call, so changing a slider and calling draw1 again
        ' replaces the whole image rather than editing it.
        newimage = New Bitmap(drawwidth, DrawHeight)
        For y = 0 To DrawHeight - 1
            For x = 0 To drawwidth - 1
                ' i is the cell's position in the range mapped onto 0..255. For example, with
                ' lovalue 10, lohidif 40 and a cell of 30, i = 20 / 40 * 255 = 127.5. Cells
                ' outside the range give values below 0 or above 255, which the clamps below
                ' absorb.
                i = (mFractal(x, y) - lovalue) / range * 255
                ' The contrast slider's value divided by 10 is the gain, so 10 leaves i unchanged
                ' and 20 doubles it. Continuing the example with TrackBar1 at 20 and TrackBar33 at
                ' 0, 127.5 * 2 = 255, which is exactly the upper clamp; any larger gain is cut
                ' back to 255.
                rred = Math.Max(0, Math.Min(255, i * TrackBar1.Value / 10 + TrackBar33.Value))
                ggreen = Math.Max(0, Math.Min(255, i * TrackBar3.Value / 10 + TrackBar4.Value))
                bblue = Math.Max(0, Math.Min(255, i * TrackBar8.Value / 10 + TrackBar6.Value))
                ' The clamped channels are converted with CInt, which rounds halves to the even
                ' integer: 127.5 becomes 128 and 126.5 becomes 126. This keeps every argument
                ' inside the 0..255 range that Color.FromArgb accepts. SetPixel is called once per
                ' pixel, so the cost grows with drawwidth squared.
                newimage.SetPixel(x, y, Color.FromArgb(CInt(rred), CInt(ggreen), CInt(bblue)))
            Next
        Next
        ' The finished bitmap is shown in Form1's picture box rather than on this form, so the
        ' preview sliders drive the main window's image. The assignment replaces the picture box's
        ' previous image.
        Form1.PictureBox1.Image = newimage
    End Sub

End Class
