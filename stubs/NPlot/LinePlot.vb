' Stands in for NPlot's LinePlot: a line through points given by DataSource (ordinates) and
' AbscissaData (abscissas), drawn with Pen.

Imports System.Collections
Imports System.Collections.Generic
Imports System.Drawing

Namespace NPlot

    ''' <summary>
    ''' A line through the points of its data, drawn by a PlotSurface2D with its pen.
    ''' </summary>
    Public Class LinePlot

        Private ReadOnly mPen As New Pen(Color.Black)

        ''' <summary>
        ''' The ordinates: any list of numbers, such as a Double array.
        ''' </summary>
        Public Property DataSource As Object

        ''' <summary>
        ''' The abscissas: any list of numbers. Nothing numbers the points 0, 1, 2 and so on.
        ''' </summary>
        Public Property AbscissaData As Object

        ''' <summary>
        ''' The pen the line is drawn with. Callers set its Width and DashStyle.
        ''' </summary>
        Public ReadOnly Property Pen() As Pen
            Get
                Return mPen
            End Get
        End Property

        ''' <summary>
        ''' The colour of the line: the colour of its pen.
        ''' </summary>
        Public Property Color() As Color
            Get
                Return mPen.Color
            End Get
            Set(ByVal value As Color)
                mPen.Color = value
            End Set
        End Property

        ''' <summary>
        ''' The abscissas and ordinates of the line's points, as many as the shorter list holds.
        ''' </summary>
        Friend Sub GetPoints(ByRef xs As Double(), ByRef ys As Double())
            Dim ordinates As Double() = ToDoubles(DataSource)
            Dim abscissas As Double() = ToDoubles(AbscissaData)
            Dim count As Integer = ordinates.Length
            If AbscissaData IsNot Nothing AndAlso abscissas.Length < count Then count = abscissas.Length
            ReDim xs(count - 1)
            ReDim ys(count - 1)
            For i As Integer = 0 To count - 1
                If AbscissaData Is Nothing Then
                    xs(i) = i
                Else
                    xs(i) = abscissas(i)
                End If
                ys(i) = ordinates(i)
            Next
        End Sub

        Private Shared Function ToDoubles(ByVal data As Object) As Double()
            Dim values As New List(Of Double)
            Dim items As IEnumerable = TryCast(data, IEnumerable)
            If items IsNot Nothing Then
                For Each item As Object In items
                    values.Add(Convert.ToDouble(item))
                Next
            End If
            Return values.ToArray()
        End Function

    End Class

End Namespace
