' Wraps the first model of a running AxisVM application and exposes its collections, project
' details and force results to the rest of the plugin. The constructor resolves the model objects
' and maps the program language to a two-letter code. It then starts a background worker that
' copies every member into a locked list, and records which members are selected. Callers read
' cached members through the default indexer after waiting on MembersHaltOnUnloaded. They must set
' the analysis type and the case or combination id before requesting line forces.
Imports AxisVM

Public Class AxisModel

    Private _AxisApplication As AxisVMApplication
    Private _AxisMembers As AxisVMMembers
    Private _AxisModels As AxisVMModels
    Private _AxisModel As AxisVMModel
    Private _AxisResults As AxisVMResults
    Private _AxisForces As AxisVMForces
    ''' <summary>
    ''' Two-letter code derived once in the constructor. It is not refreshed if the program language
    ''' changes later.
    ''' </summary>
    Private _language As String

    Public Sub New(AxisApplication As AxisVMApplication)
        Me._AxisApplication = AxisApplication
        Me._AxisModels = Me._AxisApplication.Models
        ' AxisVM collections are indexed from 1, so this takes the first open model. The members,
        ' results and forces cached below all come from it.
        Me._AxisModel = Me._AxisModels(1)
        Me._AxisMembers = Me._AxisModel.Members
        Me._AxisResults = Me._AxisModel.Results
        Me._AxisForces = Me._AxisResults.Forces

        ' German, French and Italian map to their own codes. Every other language, English
        ' included, falls back to EN.
        If _AxisModel.Settings.ProgramLanguage = ELanguage.lngGerman Then
            Me._language = "DE"
        ElseIf _AxisModel.Settings.ProgramLanguage = ELanguage.lngFrench Then
            Me._language = "FR"
        ElseIf _AxisModel.Settings.ProgramLanguage = ELanguage.lngItalian Then
            Me._language = "IT"
        Else
            Me._language = "EN"
        End If

        ' The list must exist before the worker starts, because DoWork, the indexer and
        ' LoadedMembers all lock on it.
        lstAxisMembers = New List(Of AxisVMMember)
        bwLoadMembers = New System.ComponentModel.BackgroundWorker
        bwLoadMembers.WorkerSupportsCancellation = False
        bwLoadMembers.WorkerReportsProgress = False
        AddHandler bwLoadMembers.DoWork, AddressOf bwLoadMembers_DoWork
        AddHandler bwLoadMembers.ProgressChanged, AddressOf bwLoadMembers_ProgressChanged
        AddHandler bwLoadMembers.RunWorkerCompleted, AddressOf bwLoadMembers_RunWorkerCompleted
        ' Loading runs asynchronously, so the constructor returns while members are still being
        ' copied. Readers must wait through MembersHaltOnUnloaded.
        If Not bwLoadMembers.IsBusy Then bwLoadMembers.RunWorkerAsync()

        ' Selected member indices are recorded once here. SelectMember does not update this list,
        ' so MemberIsSelected reports the selection as it was at construction.
        lstMembersSelected = New List(Of Long)
        For x As Long = 1 To Me._AxisMembers.Count
            If Me._AxisMembers.get_Selected(CInt(x)) = ELongBoolean.lbTrue Then lstMembersSelected.Add(x)
        Next

    End Sub

    Public ReadOnly Property language As String
        Get
            Return Me._language
        End Get
    End Property
    Public ReadOnly Property results As AxisVMResults
        Get
            Return Me._AxisModel.Results
        End Get
    End Property
    Public ReadOnly Property loadCases As AxisVMLoadCases
        Get
            Return Me._AxisModel.LoadCases
        End Get
    End Property
    Public ReadOnly Property loadCombinations As AxisVMLoadCombinations
        Get
            Return Me._AxisModel.LoadCombinations
        End Get
    End Property
    Public ReadOnly Property storeys As AxisVMStoreys
        Get
            Return Me._AxisModel.Storeys
        End Get
    End Property
    Public ReadOnly Property crossSections As AxisVMCrossSections
        Get
            Return Me._AxisModel.CrossSections
        End Get
    End Property
    Public ReadOnly Property materials As AxisVMMaterials
        Get
            Return Me._AxisModel.Materials
        End Get
    End Property
    Public ReadOnly Property members As AxisVMMembers
        Get
            Return Me._AxisModel.Members
        End Get
    End Property
    ''' <summary>
    ''' The indexer is 1-based like AxisVM: index 1 reads list slot 0. Item throws if the worker has
    ''' not yet added that member, so call MembersHaltOnUnloaded(index) first.
    ''' </summary>
    Default Public ReadOnly Property member(index As Long) As AxisVMMember
        Get
            SyncLock Me.lstAxisMembers
                Return Me.lstAxisMembers.Item(CInt(index - 1))
            End SyncLock
        End Get
    End Property
    Public ReadOnly Property lines As AxisVMLines
        Get
            Return Me._AxisModel.Lines
        End Get
    End Property
    Public ReadOnly Property Tol As Double
        Get
            Return 0.001
        End Get
    End Property
    Public ReadOnly Property Forces As AxisVMForces
        Get
            Return Me._AxisModel.Results.Forces
        End Get
    End Property
    Public ReadOnly Property ProjectName As String
        Get
            Return Me._AxisModel.ProjectName
        End Get
    End Property
    Public ReadOnly Property AnalysisBy As String
        Get
            Return Me._AxisModel.AnalysisBy
        End Get
    End Property
    Public ReadOnly Property Comment As String
        Get
            Return Me._AxisModel.Comment
        End Get
    End Property
    Public ReadOnly Property FileName As String
        Get
            Return Me._AxisModel.FileName
        End Get
    End Property
    ''' <summary>
    ''' Both setters change the shared forces object that the LineForce calls below read. Call the
    ''' matching setter before each batch of queries.
    ''' </summary>
    Public Sub SetAnalysisTypeAndLoadCaseID(type As EAnalysisType, id As Long)
        Me._AxisForces.AnalysisType = type
        Me._AxisForces.LoadCaseId = CInt(id)
    End Sub
    Public Sub SetAnalysisTypeAndLoadCombinationID(type As EAnalysisType, id As Long)
        Me._AxisForces.AnalysisType = type
        Me._AxisForces.LoadCombinationId = CInt(id)
    End Sub
    ''' <summary>
    ''' Passes straight through to AxisVM, which fills the ByRef force values, position and
    ''' combination name for the given line and section. The Integer result is returned unchanged.
    ''' </summary>
    Public Function LineForceByLoadCaseId(intCurrLine As Integer, intCurrSection As Integer, ByRef fvlForce As RLineForceValues, ByRef dblPosX As Double, ByRef strCombination As String) As Integer
        Return Me._AxisForces.LineForceByLoadCaseId(intCurrLine, intCurrSection, fvlForce, dblPosX, strCombination)
    End Function
    Public Function LineForceByLoadCombinationId(intCurrLine As Integer, intCurrSection As Integer, ByRef fvlForce As RLineForceValues, ByRef dblPosX As Double, ByRef strCombination As String) As Integer
        Return Me._AxisForces.LineForceByLoadCombinationId(intCurrLine, intCurrSection, fvlForce, dblPosX, strCombination)
    End Function
    Public Function MemberIsSelected(index As Long) As Boolean
        Return lstMembersSelected.Contains(index)
    End Function
    Public Sub SelectMember(index As Long)
        Me._AxisModel.Members.set_Selected(CInt(index), ELongBoolean.lbTrue)
    End Sub
    ''' <summary>
    ''' Polls every 2 ms until at least index members are loaded; for example, index 3 returns once
    ''' the list holds 3 entries. After 5000 polls, at least about 10 seconds, it gives up by
    ''' throwing.
    ''' </summary>
    Public Sub MembersHaltOnUnloaded(index As Long)
        Dim count As Integer = 0
        Do Until Me.LoadedMembers() >= index
            System.Threading.Thread.Sleep(2)
            count += 1
            If count > 5000 Then Throw New Exception("Error while loading members from model.")
        Loop
    End Sub
    ''' <summary>
    ''' Reads the count under the same lock the worker uses, so it never reads the list in the
    ''' middle of an Add.
    ''' </summary>
    Public Function LoadedMembers() As Long
        SyncLock Me.lstAxisMembers
            Return Me.lstAxisMembers.Count
        End SyncLock
    End Function

    Private bwLoadMembers As System.ComponentModel.BackgroundWorker
    Private lstAxisMembers As List(Of AxisVMMember)
    Private lstMembersSelected As List(Of Long)


    ''' <summary>
    ''' Copies members in index order and takes the lock per item, so readers see the list grow one
    ''' member at a time.
    ''' </summary>
    Private Sub bwLoadMembers_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim lWorker As System.ComponentModel.BackgroundWorker = DirectCast(sender, System.ComponentModel.BackgroundWorker)
        If bwLoadMembers.CancellationPending Then
            e.Cancel = True
        Else
            For i As Long = 1 To Me._AxisMembers.Count
                Dim lMember As AxisVMMember = Me._AxisMembers(CInt(i))
                SyncLock Me.lstAxisMembers
                    Me.lstAxisMembers.Add(lMember)
                End SyncLock
            Next
        End If

    End Sub

    ''' <summary>
    ''' Runs when loading ends. Only cancellation or an exception in DoWork produces a message box;
    ''' normal completion is silent.
    ''' </summary>
    Private Sub bwLoadMembers_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If (e.Cancelled) Then
            MsgBox("Canceled!")
        ElseIf Not (e.Error Is Nothing) Then
            MsgBox("Error: " & e.Error.Message)
        End If
    End Sub

    Private Sub bwLoadMembers_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
    End Sub

End Class
