''' <summary>
''' Handles focus entering GroupBox10, taking no action when that Enter event fires.
''' </summary>
Friend Class TIA
    Private Sub GroupBox10_Enter(sender As Object, e As EventArgs) Handles GroupBox10.Enter
    End Sub

End Class
