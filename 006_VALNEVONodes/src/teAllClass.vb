''' <summary>
''' Declares a result enum with paired select and after-select values, plus a class holding two
''' strings fixed at construction.
''' </summary>
Public Enum eUserResult
    eurNothing
    eurOK
    eurSelectDomains
    eurAfterSelectDomains
    eurSelectNodes
    eurAfterSelectNodes
    eurSelectPlane
    eurAfterSelectPlane
End Enum

Public Class Table
    Dim s1 As String
    Dim s2 As String
    ''' <summary>
    ''' Only this constructor assigns the fields, so a Table's values never change afterward.
    ''' </summary>
    Public Sub New(_s1 As String, _s2 As String)
        s1 = _s1
        s2 = _s2
    End Sub
    Public ReadOnly Property Str1 As String
        Get
            Return s1
        End Get
    End Property
    Public ReadOnly Property Str2 As String
        Get
            Return s2
        End Get
    End Property
End Class
