' Stand-in for Mono's unfinished System.Windows.Forms.DataVisualization (adding a ChartArea
' throws there). A plain Chart control with only the members Pay€ calls: it holds its areas,
' legends, series and points, and draws nothing beyond its background.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        ''' <summary>
        ''' The index here is an integer only; the library's series collection can also look a
        ''' series up by name.
        ''' </summary>
        Public ReadOnly Property Series As New Collection(Of Series)
    End Class

    Public Class BorderSkin
        Public Property PageColor As Color
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property LineColor As Color
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
    End Class

    Public Class LabelStyle
        Public Property ForeColor As Color
    End Class

    Public Class Grid
        Public Property LineColor As Color
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        ''' <summary>
        ''' This takes one Double Y value, whereas the library's AddXY takes any number of Y values
        ''' as objects.
        ''' </summary>
        Public Function AddXY(xValue As Object, yValue As Double) As Integer
            Add(New DataPoint With {.AxisLabel = xValue.ToString, .YValues = {yValue}})
            Return Count - 1
        End Function
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

End Namespace
