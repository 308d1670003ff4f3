''' <summary>
''' Holds one row of a results table as nine text values that the constructor fixes once and
''' read-only properties then expose by name. No value is parsed or checked, so numbers stay as
''' whatever text the caller formatted.
''' </summary>
Public Class TableRow
    Dim d1, d2, d3, d4, d5, d6, d7, d8, d9 As String


    ''' <summary>
    ''' Position decides the column. For example, a1 is returned by XPosition and a9 by Exploit, so
    ''' swapping two arguments silently swaps those columns.
    ''' </summary>
    Public Sub New(a1 As String, a2 As String, a3 As String, a4 As String, a5 As String, a6 As String, a7 As String, a8 As String, a9 As String)
        d1 = a1
        d2 = a2
        d3 = a3
        d4 = a4
        d5 = a5
        d6 = a6
        d7 = a7
        d8 = a8
        d9 = a9
    End Sub

    ReadOnly Property XPosition() As String
        Get
            Return d1
        End Get
    End Property

    ReadOnly Property NormalForce() As String
        Get
            Return d2
        End Get
    End Property

    ReadOnly Property VelocityY() As String
        Get
            Return d3
        End Get
    End Property

    ReadOnly Property VelocityZ() As String
        Get
            Return d4
        End Get
    End Property

    ReadOnly Property TractionX() As String
        Get
            Return d5
        End Get
    End Property

    ReadOnly Property TractionY() As String
        Get
            Return d6
        End Get
    End Property

    ReadOnly Property TractionZ() As String
        Get
            Return d7
        End Get
    End Property

    ReadOnly Property DesignMoment() As String
        Get
            Return d8
        End Get
    End Property

    ReadOnly Property Exploit() As String
        Get
            Return d9
        End Get
    End Property

End Class
