''' <summary>
''' Holds a three-part integer version and ToString joins it with dots, so New(2, 5, 10) gives
''' "2.5.10"; the properties can be changed after construction.
''' </summary>
Public Class VersionInfo
    Sub New(_version As Integer, _subversion As Integer, _release As Integer)
        AppVersion = _version
        AppSubversion = _subversion
        Release = _release
    End Sub
    Public Property AppVersion As Integer
    Public Property AppSubversion As Integer
    Public Property Release As Integer
    Public Overrides Function ToString() As String
        Return AppVersion & "." & AppSubversion & "." & Release
    End Function
End Class
