''' <summary>
''' Two plain data holders with no logic of their own. Storeys keeps one storey's integer id, name,
''' Z level, two model strings and a Z offset. ModelChecks records whether a model lies on a single
''' level and that level's Z value. Each property only reads and writes its own private backing
''' field, so setting one never changes another and no value is validated or converted. Fields that
''' are never set keep their type's default: 0 for numbers, False for the flag, and Nothing for
''' strings.
''' </summary>
Public Class Storeys
    Private _StoreyID As Integer
    Public Property StoreyID() As Integer
        Get
            Return _StoreyID
        End Get
        Set(value As Integer)
            _StoreyID = value
        End Set
    End Property
    Private _StoreyName As String
    Public Property StoreyName() As String
        Get
            Return _StoreyName
        End Get
        Set(value As String)
            _StoreyName = value
        End Set
    End Property
    Private _StoreyZ As Double
    Public Property StoreyZ() As Double
        Get
            Return _StoreyZ
        End Get
        Set(value As Double)
            _StoreyZ = value
        End Set
    End Property
    Private _StoreyModelShort As String
    Public Property StoreyModelShort() As String
        Get
            Return _StoreyModelShort
        End Get
        Set(value As String)
            _StoreyModelShort = value
        End Set
    End Property
    Private _StoreyModel As String
    Public Property StoreyModel() As String
        Get
            Return _StoreyModel
        End Get
        Set(value As String)
            _StoreyModel = value
        End Set
    End Property
    Private _ZOffset As Double
    Public Property ZOffset() As Double
        Get
            Return _ZOffset
        End Get
        Set(value As Double)
            _ZOffset = value
        End Set
    End Property
End Class

Public Class ModelChecks
    Private _IsOneLevel As Boolean
    Public Property IsOneLevel() As Boolean
        Get
            Return _IsOneLevel
        End Get
        Set(value As Boolean)
            _IsOneLevel = value
        End Set
    End Property
    Private _LevelZ As Double
    Public Property LevelZ() As Double
        Get
            Return _LevelZ
        End Get
        Set(value As Double)
            _LevelZ = value
        End Set
    End Property
End Class
