''' <summary>
''' Has one method, which always returns True.
''' </summary>
Public Class Dummy
    Public Shared Function Dummyfunction() As Boolean
        Return True
    End Function
End Class
