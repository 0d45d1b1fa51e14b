''' <summary>
''' Holds one shared string that every caller reads and writes through X.
''' </summary>
Public Class address
    Private Shared add As String
    Public Shared Property X() As String
        Get
            Return add
        End Get
        Set(ByVal Value As String)
            add = Value
        End Set
    End Property
End Class
