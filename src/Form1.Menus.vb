' Menu handlers on the main form that open other windows and switch which panel the Preview form
' shows, plus two buttons that shift the vertical bounds and re-run Button1. Each Preview layout
' handler shows Preview and sets the visibility and location of the same nine group boxes. The
' chosen box or boxes go to the left edge at x 12 or nearby, and the rest are hidden and parked
' elsewhere, so no earlier layout lingers. Button7 and Button8 share one step formula and differ
' only in its sign.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Numerics
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Math
Imports System.Security
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Media
Imports Microsoft.VisualBasic.Logging
Imports System.Collections.Generic
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub FindSequenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FindSequenceToolStripMenuItem.Click
        ' Show comes first so Preview exists on screen before its boxes are set. The nine
        ' assignments below must stay complete, because a box left out would keep the state from
        ' the previous menu choice.
        Preview.Show()
        Preview.GroupBox3.Visible = False
        Preview.GroupBox3.Location = New Point(2383, 181)
        Preview.GroupBox1.Visible = False
        Preview.GroupBox1.Location = New Point(1383, 181)
        ' GroupBox13 is the only visible box in this layout; every other box is hidden and moved
        ' far out of view.
        Preview.GroupBox13.Visible = True
        Preview.GroupBox13.Location = New Point(12, 280)
        Preview.Groupbox2.Visible = False
        Preview.Groupbox2.Location = New Point(6112, 280)
        Preview.GroupBox4.Visible = False
        Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = False
        Preview.GroupBox5.Location = New Point(4383, 280)
        Preview.GroupBox7.Visible = False
        Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.GroupBox11.Visible = False
        Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.GroupBox10.Visible = False
        Preview.GroupBox10.Location = New Point(1112, 280)
        ' BringToFront raises Preview even when it was already open behind other windows, since
        ' Show alone does not reorder an open form.
        Preview.BringToFront()
    End Sub

    Private Sub FractalSequencerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FractalSequencerToolStripMenuItem.Click
        Fractalseq.Show()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        frmMain.Show()
    End Sub


    Private Sub EscapeTimeOrbitVectorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EscapeTimeOrbitVectorToolStripMenuItem.Click

        Preview.Show()
        Preview.GroupBox3.Visible = False
        Preview.GroupBox3.Location = New Point(2383, 181)
        Preview.GroupBox1.Visible = False
        Preview.GroupBox1.Location = New Point(1383, 181)
        ' This layout is the only one with two visible boxes: GroupBox11 at the left edge and
        ' Groupbox2 beside it at x 800.
        Preview.Groupbox2.Visible = True
        Preview.Groupbox2.Location = New Point(800, 280)
        Preview.GroupBox4.Visible = False
        Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = False
        Preview.GroupBox5.Location = New Point(4383, 280)
        Preview.GroupBox7.Visible = False
        Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.GroupBox11.Visible = True
        Preview.GroupBox11.Location = New Point(12, 280)
        Preview.GroupBox10.Visible = False
        Preview.GroupBox10.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False
        Preview.GroupBox13.Location = New Point(6112, 280)
        Preview.BringToFront()


    End Sub

    Private Sub ManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManualToolStripMenuItem.Click
        ' The path is built from the application's install directory, so the PDF is found no
        ' matter what the current working directory is. Process.Start opens it with the associated
        ' viewer and throws if the file is missing or nothing is associated with it.
        Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "fractal.pdf"))
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Dim ymin211 As Double = CDbl(txtymin1.Text)
        Dim ymax211 As Double = CDbl(txtymax1.Text)
        ' The step is a percentage, taken from TextBox5, of the x width rather than the y height.
        ' For example, xmin -2, xmax 1 and TextBox5 10 give (3 * 10) / 100 = 0.3. CDbl throws if
        ' any of these boxes holds non-numeric text.
        Dim mvr As Double = ((CDbl(txtxmax1.Text) - CDbl(Txtxmin1.Text)) * CDbl(TextBox5.Text)) / 100
        ' Adding the same step to both bounds moves the window without changing its height. With
        ' the example step of 0.3, ymin -1 and ymax 1 become -0.7 and 1.3.
        txtymax1.Text = CStr(ymax211 + mvr)
        txtymin1.Text = CStr(ymin211 + mvr)
        ' Raising Button1's Click runs its handler with the y bounds just written back.
        Button1.PerformClick()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click


        Dim ymin211 As Double = CDbl(txtymin1.Text)
        Dim ymax211 As Double = CDbl(txtymax1.Text)
        Dim mvr As Double = ((CDbl(txtxmax1.Text) - CDbl(Txtxmin1.Text)) * CDbl(TextBox5.Text)) / 100
        ' This mirrors Button7 with the step subtracted. With the same example values, ymin -1 and
        ' ymax 1 become -1.3 and 0.7.
        txtymax1.Text = CStr(ymax211 - mvr)
        txtymin1.Text = CStr(ymin211 - mvr)
        Button1.PerformClick()

    End Sub
    Private Sub KernelOperatorsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KernelOperatorsToolStripMenuItem.Click

        Preview.Show()
        Preview.GroupBox3.Visible = False
        Preview.GroupBox3.Location = New Point(2383, 181)
        Preview.GroupBox1.Visible = False
        Preview.GroupBox1.Location = New Point(1383, 181)
        Preview.Groupbox2.Visible = False
        ' Groupbox2 is hidden here and parked at (1142, 280), a different spot than in the other
        ' layouts. Only its visibility matters while it is hidden.
        Preview.Groupbox2.Location = New Point(1142, 280)
        Preview.GroupBox4.Visible = False
        Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = False
        Preview.GroupBox5.Location = New Point(4383, 280)
        Preview.GroupBox7.Visible = True
        Preview.GroupBox7.Location = New Point(12, 280)
        Preview.GroupBox11.Visible = False
        Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.GroupBox10.Visible = False
        Preview.GroupBox10.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False
        Preview.GroupBox13.Location = New Point(6112, 280)
        Preview.BringToFront()
    End Sub

    Private Sub HSLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HSLToolStripMenuItem.Click

        Preview.Show()
        Preview.GroupBox3.Visible = False
        Preview.GroupBox3.Location = New Point(2383, 181)
        Preview.GroupBox1.Visible = False
        Preview.GroupBox1.Location = New Point(1383, 181)
        Preview.Groupbox2.Visible = True
        ' Groupbox2 alone is shown at the left edge. In the escape-time layout it sits at x 800
        ' instead, paired with GroupBox11.
        Preview.Groupbox2.Location = New Point(12, 280)
        Preview.GroupBox4.Visible = False
        Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = False
        Preview.GroupBox5.Location = New Point(4383, 280)
        Preview.GroupBox7.Visible = False
        Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.GroupBox11.Visible = False
        Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.GroupBox10.Visible = False
        Preview.GroupBox10.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False
        Preview.GroupBox13.Location = New Point(6112, 280)
        Preview.BringToFront()
    End Sub

    Private Sub MusicalSequenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MusicalSequenceToolStripMenuItem.Click

        Preview.Show()
        Preview.GroupBox3.Visible = False
        Preview.GroupBox3.Location = New Point(2383, 181)
        Preview.GroupBox1.Visible = False
        Preview.GroupBox1.Location = New Point(1383, 181)
        Preview.GroupBox10.Visible = True
        ' GroupBox10 takes the left-edge slot here, and Groupbox2 is parked at the spot GroupBox10
        ' uses when it is hidden in other layouts.
        Preview.GroupBox10.Location = New Point(12, 280)
        Preview.GroupBox4.Visible = False
        Preview.GroupBox4.Location = New Point(3383, 181)
        Preview.GroupBox5.Visible = False
        Preview.GroupBox5.Location = New Point(4383, 280)
        Preview.GroupBox7.Visible = False
        Preview.GroupBox7.Location = New Point(1152, 280)
        Preview.GroupBox11.Visible = False
        Preview.GroupBox11.Location = New Point(5112, 280)
        Preview.Groupbox2.Visible = False
        Preview.Groupbox2.Location = New Point(1112, 280)
        Preview.GroupBox13.Visible = False
        Preview.GroupBox13.Location = New Point(6112, 280)
        Preview.BringToFront()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is only non-null when the designer created container-owned components. It
            ' is released only on explicit disposal, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally guarantees the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
