''' <summary>
''' Plain data holders: myNode keeps a node's UID, coordinates and connected member and domain UIDs,
''' and myGroupedDomains pairs domain ids with a level.
''' </summary>
Public Class myNode
    Public Property NodeUID As Integer
    Public Property NodeX As Double
    Public Property NodeY As Double
    Public Property NodeZ As Double
    Public Property ConMembersUIDS As List(Of Integer)

    Public Property ConDomainsUIDs As List(Of Integer)
End Class
Public Class myGroupedDomains
    Public Property DomainsExpIds As List(Of Integer)
    Public Property Level As Double

End Class
