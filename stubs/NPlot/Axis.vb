' Stands in for NPlot's Axis: the program only hides the tick text of the X axis and copies the
' left Y axis to the right one.

Namespace NPlot

    ''' <summary>
    ''' An axis of a PlotSurface2D. The surface works out the range from its plots.
    ''' </summary>
    Public Class Axis

        ''' <summary>
        ''' True draws the tick marks without their labels.
        ''' </summary>
        Public Property HideTickText As Boolean

    End Class

End Namespace
