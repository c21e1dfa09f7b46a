' Stand-in for the chart control of System.Windows.Forms.DataVisualization, which Mono ships
' only as a library whose methods throw NotImplementedException. It holds the chart areas and
' series that the forms' designers add, and draws the chart as its background colour; it plots
' nothing.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Series As New Collection(Of Series)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color
        Public Property BackSecondaryColor As Color
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Color As Color
        Public Property BackSecondaryColor As Color
    End Class

End Namespace
