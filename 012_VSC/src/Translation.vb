' Turns the AxisVM language setting into a code with getLanguage and fetches localized strings
' from the DE, FR or EN resources, with English for any other code.
Imports AxisVM
Public Class Translation
    Public Shared Function GetText(key As String, language As String) As String
        Select Case language
            Case "DE"
                Return My.Resources.DE.ResourceManager.GetString(key)
            Case "FR"
                Return My.Resources.FR.ResourceManager.GetString(key)
            Case Else
                Return My.Resources.EN.ResourceManager.GetString(key)
        End Select
    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object, and it always looks the key up in
    ''' English.
    ''' </summary>
    Public Shared Function GetText(key As String)
        Return GetText(key, "EN")
    End Function
    Public Shared Function getLanguage(lang As ELanguage) As String
        Select Case lang
            Case ELanguage.lngGerman
                Return "DE"
            Case ELanguage.lngFrench
                Return "FR"
            Case Else
                Return "EN"
        End Select
    End Function
End Class
