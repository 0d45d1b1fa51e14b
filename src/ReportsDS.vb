''' <summary>
''' The data set Form1's designer keeps for its reports.
''' </summary>
Public Class ReportsDS
    Inherits DataSet
End Class
