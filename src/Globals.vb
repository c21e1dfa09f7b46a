''' <summary>
''' Variables shared by Form1, Preview, frmMain and Fractalseq.
''' </summary>
Module Globals

    ' MIDI: the note being sent, its message, the velocity and the 16 recorded notes (slots 1 to 16).
    Public nn As Integer
    Public mshstr As String
    Public v As Integer
    Public nnote(16) As Integer
    Public seqnote1 As Integer = 1

    ' Fractal grid, its value range and the orbit values of the current pixel.
    Public mFractal(,) As Double
    Public rr(,) As Double
    Public Lc(1000000) As Double
    Public count As Double
    Public lovalue As Double, hivalue As Double, lohidif As Double
    Public a As Double, b As Double
    Public x As Integer, y As Integer
    Public ja As Double, jb As Double, jy As Double
    Public iterationlimit As Double
    Public drawflag As Boolean
    Public drawflag1 As Integer

    ' View bounds of the last render and of a drag zoom.
    Public MinX As Double, MaxX As Double, MinY As Double, MaxY As Double
    Public nX1 As Double, nX2 As Double, nX3 As Double, nX4 As Double
    Public Xmin As Double, xmax As Double, Ymin As Double, ymax As Double
    Public aa As Double, bb As Double, cc As Double, dd As Double
    Public aaa As Double, bbb As Double, ccc As Double, ddd As Double, bbbb As Double
    Public oX As Double, oY As Double
    Public Rct As Rectangle

    ' The picture shown in Form1 and the colour of one of its pixels.
    Public newimage As Bitmap
    Public red As Integer, green As Integer, blue As Integer

End Module
