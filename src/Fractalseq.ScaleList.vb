' Fills the form's ComboBox2 drop-down with 39 scale names when the form loads, so the list is
' ready before it is first shown.
Partial Public Class Fractalseq
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Add appends to the end of the list, so the order of these calls sets each name's index:
    ''' 0 for Major through 38 for Hungarian Major, if the list starts empty.
    ''' </summary>
    Private Sub Fractalseq_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox2.Items.Add("Major")
        ComboBox2.Items.Add("Minor")
        ComboBox2.Items.Add("Pentatonic")
        ComboBox2.Items.Add("Harmonic Major")
        ComboBox2.Items.Add("Melodic")
        ComboBox2.Items.Add("Double Harmonic")
        ComboBox2.Items.Add("Japanese")
        ComboBox2.Items.Add("Arabian")
        ComboBox2.Items.Add("Hindu")
        ComboBox2.Items.Add("Oriental")
        ComboBox2.Items.Add("Enigmatic")
        ComboBox2.Items.Add("Spanish")
        ComboBox2.Items.Add("Egyptian")
        ComboBox2.Items.Add("Jewish")
        ComboBox2.Items.Add("Major Phrygrian")
        ComboBox2.Items.Add("Major Locrian")
        ComboBox2.Items.Add("Lydian Minor")
        ComboBox2.Items.Add("Persian")
        ComboBox2.Items.Add("Mohammedan")
        ComboBox2.Items.Add("Algerian")
        ComboBox2.Items.Add("Gypsey")
        ComboBox2.Items.Add("Javenese")
        ComboBox2.Items.Add("Pelog")
        ComboBox2.Items.Add("Hawaiian")
        ' Items are plain strings, so SelectedItem or Text gives back exactly this spelling, and
        ' any code matching on a name must use it as written.
        ComboBox2.Items.Add("Aeolian")
        ComboBox2.Items.Add("Overtone")
        ComboBox2.Items.Add("Leading Whole Tone")
        ComboBox2.Items.Add("Hirajoshi")
        ComboBox2.Items.Add("Kumoi")
        ComboBox2.Items.Add("Iwato")
        ComboBox2.Items.Add("Mongolian")
        ComboBox2.Items.Add("Byzantine")
        ComboBox2.Items.Add("Ethopian")
        ComboBox2.Items.Add("Spanish 8 Tone")
        ComboBox2.Items.Add("Balinese")
        ComboBox2.Items.Add("Neopolitan Minor")
        ComboBox2.Items.Add("Neopolitan Major")
        ComboBox2.Items.Add("Hungarian Minor")
        ' Adding a new scale after this line leaves every earlier index unchanged.
        ComboBox2.Items.Add("Hungarian Major")


    End Sub

End Class
