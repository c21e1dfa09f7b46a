Imports System.Reflection

''' <summary>
''' Runs every public method of the classes whose names end in "Tests", in the order they are
''' written, on this UI thread, with the program's own forms (its default instances). Message
''' boxes are answered with OK, and file dialogs with the name in FileAnswer (Cancel when Nothing).
''' Ends with the line "N passed, N failed".
''' </summary>
Module TestRunner

    Public FileAnswer As String
    Public ReadOnly InFile As String = Environment.GetEnvironmentVariable("FRACTAL1_MIDI_IN")
    Public ReadOnly OutFile As String = Environment.GetEnvironmentVariable("FRACTAL1_MIDI_OUT")
    Public Messages As New List(Of String)
    Private WithEvents Answerer As New Timer With {.Interval = 100}

    Public ReadOnly Property Forms As Global.fractal1.My.MyProject.MyForms
        Get
            Return Global.fractal1.My.MyProject.Forms
        End Get
    End Property

    <STAThread>
    Function Main() As Integer
        Dim passed As Integer, failed As Integer
        Answerer.Start()
        For Each t In GetType(TestRunner).Assembly.GetTypes().Where(Function(c) c.Name.EndsWith("Tests"))
            Dim instance = Activator.CreateInstance(t)
            For Each m In t.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).OrderBy(Function(mm) mm.MetadataToken)
                Try
                    m.Invoke(instance, Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    Private Sub Answer(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            ElseIf f.GetType().Name = "DialogForm" Then
                Dim all = AllControls(f)
                If FileAnswer Is Nothing Then
                    all.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                Else
                    all.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileAnswer
                    all.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                End If
            End If
        Next
    End Sub

    Private Function AllControls(c As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In c.Controls
            found.Add(child) : found.AddRange(AllControls(child))
        Next
        Return found
    End Function

    ''' <summary>Lets the forms' timers and painting run for the given time.</summary>
    Public Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until
            Application.DoEvents() : Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Raises a protected On... event method of a control, as a user's mouse or slider does.</summary>
    Public Sub Raise(target As Control, method As String, args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>Shows frmMain and opens its MIDI ports on empty MIDI In and Out files.</summary>
    Public Function OpenedMidi() As frmMain
        Dim m = Forms.frmMain
        If Not m.Visible Then m.Show() : Pump(100)
        m.cmdCloseMidi.PerformClick()
        File.WriteAllText(InFile, "") : File.WriteAllText(OutFile, "")
        m.cmdOpenMidi.PerformClick()
        Return m
    End Function

    Public Sub Check(condition As Boolean, what As String)
        If Not condition Then Throw New Exception("expected " & what)
    End Sub

    Public Sub Same(expected As Object, actual As Object, what As String)
        If Not Object.Equals(expected, actual) Then Throw New Exception(what & ": expected <" & CStr(expected) & "> but was <" & CStr(actual) & ">")
    End Sub

    Public Function TempFile(name As String) As String
        Dim folder = Path.Combine(Path.GetTempPath(), "fractal1-tests")
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function

End Module
