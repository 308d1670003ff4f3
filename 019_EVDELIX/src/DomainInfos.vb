''' <summary>
''' Plain data holder pairing untyped TOP and BOTTOM lists, both Nothing until assigned, with storey
''' and domain identifiers.
''' </summary>
Public Class DomainInfos
    Public Property TOP As ArrayList
    Public Property BOTTOM As ArrayList
    Public Property StoreyID As Integer
    Public Property StoreyName As String
    Public Property DomainID As Integer
End Class
