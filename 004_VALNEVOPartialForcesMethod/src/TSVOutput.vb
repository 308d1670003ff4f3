''' <summary>
''' Holds six strings passed to the constructor, which stores them straight in the auto-property
''' backing fields; each can then be read or replaced through its matching public property.
''' </summary>
Public Class TSVOutput
    Sub New(str1 As String, str2 As String, str3 As String, str4 As String, str5 As String, str6 As String)
        _str1 = str1
        _str2 = str2
        _str3 = str3
        _str4 = str4
        _str5 = str5
        _str6 = str6
    End Sub
    Public Property str1 As String
    Public Property str2 As String
    Public Property str3 As String
    Public Property str4 As String
    Public Property str5 As String
    Public Property str6 As String
End Class
