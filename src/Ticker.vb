''' <summary>
''' The leg being calculated: its start and end price and the retracement and projection levels
''' picked for it. A percentage of 0 means none is picked yet.
''' </summary>
Public Class Ticker
    Public Property StartPrice As Double
    Public Property EndPrice As Double
    Public Property RetracementPercentage As Double
    Public Property ProjectionPercentage As Double
End Class
