' Keeps process-wide references to the AxisVM COM application and to the collections of its model,
' so other code can reach nodes, domains, loads and results without passing them around. AxApp
' must be assigned before InitiateAxisVMVariables runs, because every other reference is filled
' from it; ReleaseAxisVMVariables clears them again. Small data classes carry domain, column and
' reinforcement data between steps, and two helpers turn array data into bytes and bytes into a
' marshalled structure.
Imports System.Runtime.InteropServices
Imports AxisVM

Public Module AxisVMVariables
    Public AxApp As AxisVMApplication
    Public AxModels As AxisVMModels
    Public AxModel As AxisVMModel
    Public AxNodes As AxisVMNodes
    Public AxLines As AxisVMLines
    Public AxMembers As AxisVMMembers
    Public AxSurfaces As AxisVMSurfaces
    Public AxSettings As AxisVMSettings
    Public AxActualReinforcement As AxisVMActualReinforcement
    Public AxCalculatedReinforcement As AxisVMCalculatedReinforcement
    Public AxResults As AxisVMResults
    Public AxLayers As AxisVMLayers
    Public AxObjectCreator As AxisVMObjectCreator
    Public AxDomains As AxisVMDomains
    Public AxLoadCases As AxisVMLoadCases
    Public AxLoadCombinations As AxisVMLoadCombinations
    Public AxLoadGroups As AxisVMLoadGroups
    Public AxEnvelopes As AxisVMEnvelopes
    Public AxNodalSupports As AxisVMNodalSupports
    Public AxSections As AxisVMSections
    Public AxWindows As AxisVMWindows
    Public AxDimensions As AxisVMDimensions

    ''' <summary>
    ''' One bar option: a diameter and spacing, plus flags for the X and Y directions at the top and
    ''' bottom faces.
    ''' </summary>
    Public Class MyAdmissibleReinforcement
        Public Diameter As Double
        Public Spacing As Double
        Public Xtop As Boolean
        Public Ytop As Boolean
        Public Xbottom As Boolean
        Public Ybottom As Boolean
    End Class

    ''' <summary>
    ''' Groups AxisVM domains with column positions, fixed points, mesh node data and an X direction
    ''' angle that defaults to 0.
    ''' </summary>
    Public Class DomaintoDesignInfo
        Public Property DomainsfromAxisVM As List(Of AxisVMDomain)
        Public Property HasColumns As Boolean = False
        Public Property FixedCoords As List(Of RPoint3d)
        Public Property ColumnsCoord As List(Of ColInfo)
        Public NodesInfo As List(Of MeshNodeInfo)
        Public XDirectionAngle As Double = 0
    End Class

    ''' <summary>
    ''' Columns info
    ''' </summary>
    Public Class ColInfo
        Public Property ColCoord As RPoint3d
        Public Property SectionID As Integer
        Public Property ID As Integer
        Public Property Results As List(Of ReinfResults)

        ''' <summary>True when other stands at the same (rounded) coordinates.</summary>
        Public Function ColCoordEqual(other As ColInfo) As Boolean
            Return ColCoord.x = other.ColCoord.x And ColCoord.y = other.ColCoord.y And ColCoord.z = other.ColCoord.z
        End Function
    End Class

    Public Enum ReinfPosition
        erfXTop
        erfXBottom
        erfYTop
        erfYBottom
    End Enum

    Public DomainstoDesign As List(Of DomaintoDesignInfo)
    Public DomainListIndex As Integer

    ''' <summary>
    ''' Throws NullReferenceException if AxApp is Nothing. Every model-level collection comes from
    ''' the model at index 1 of Models, so no other open model is touched.
    ''' </summary>
    Public Sub InitiateAxisVMVariables()
        AxModels = AxApp.Models

        AxModel = AxModels(1)
        AxNodes = AxModel.Nodes
        AxLines = AxModel.Lines
        AxMembers = AxModel.Members
        AxSettings = AxModel.Settings
        AxActualReinforcement = AxModel.ActualReinforcement
        AxResults = AxModel.Results
        ' Calculated reinforcement is reached through Results rather than directly from the model.
        AxCalculatedReinforcement = AxResults.CalculatedReinforcement
        AxSurfaces = AxModel.Surfaces
        AxLayers = AxModel.Layers
        AxLoadCases = AxModel.LoadCases
        AxLoadCombinations = AxModel.LoadCombinations
        AxLoadGroups = AxModel.LoadGroups
        AxObjectCreator = AxApp.ObjectCreator
        AxDomains = AxModel.Domains
        AxEnvelopes = AxModel.Envelopes
        AxNodalSupports = AxModel.NodalSupports
        AxSections = AxModel.Sections
        AxDimensions = AxModel.Dimensions
        AxWindows = AxModel.Windows

        ' Stores the folder that holds the running AxisVM executable.
        AxisVMPath = System.IO.Path.GetDirectoryName(AxApp.FullExePath)

    End Sub
    ''' <summary>
    ''' Clears the child collections first, then the model, the models and finally the application.
    ''' AxisVM is brought to the front before its reference is dropped, and this step is skipped
    ''' when AxApp is already Nothing.
    ''' </summary>
    Public Sub ReleaseAxisVMVariables()
        AxObjectCreator = Nothing
        AxCalculatedReinforcement = Nothing
        AxResults = Nothing
        AxActualReinforcement = Nothing
        AxSettings = Nothing
        AxSurfaces = Nothing
        AxDomains = Nothing
        AxMembers = Nothing
        AxLines = Nothing
        AxNodes = Nothing
        AxLayers = Nothing
        AxEnvelopes = Nothing
        AxLoadCases = Nothing
        AxLoadGroups = Nothing
        AxLoadCombinations = Nothing
        AxNodalSupports = Nothing
        AxSections = Nothing
        AxDimensions = Nothing
        AxWindows = Nothing
        AxModel = Nothing
        AxModels = Nothing

        If AxApp IsNot Nothing Then
            AxApp.BringToFront()
        End If

        AxApp = Nothing
    End Sub

    ''' <summary>
    ''' Each element goes into the list through implicit conversion to Byte, so an element outside 0
    ''' to 255, or one that is not numeric, raises a conversion error. The result is a Byte array
    ''' typed as Object.
    ''' </summary>
    Public Function ConvertToBytes(MyArray As Array)
        Dim bt As New List(Of Byte)
        For Each item In MyArray
            bt.Add(item)
        Next
        Return bt.ToArray
    End Function

    ''' <summary>
    ''' Returns Nothing unless the byte count equals the marshalled size of StructType; for example,
    ''' 12 bytes for a 16-byte structure give Nothing. Otherwise the bytes are copied into unmanaged
    ''' memory, the structure is built from there, and the buffer is freed.
    ''' </summary>
    Public Function ByteArrayToStruct(btData() As Byte, StructType As Type)

        Dim intElements As Integer = Marshal.SizeOf(StructType)
        If Not intElements = btData.Length Then Return Nothing

        Dim pnt As IntPtr = Marshal.AllocHGlobal(intElements)
        Marshal.Copy(btData, 0, pnt, intElements)
        Dim structHistory As Object = Marshal.PtrToStructure(pnt, StructType)
        Marshal.FreeHGlobal(pnt)
        Return structHistory

    End Function

End Module
