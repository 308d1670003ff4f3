' Builds a MyDomain that lists what meets one floor domain at its level: columns and walls below
' it become supports, and columns and walls above it become loads. The domain's contour fixes the
' level Z. A MyChecks record, shared per level or kept per domain depending on cbGroup, keeps the
' UIDs already handled, so a column or wall is not emitted twice by later calls that share it.
' Every model node at that level is then visited, and its connected columns and wall domains are
' classified with ReadNodesBelowAbove. Walls take two passes: the first caches each wall's contour
' members and nodes and collects wall loads, and the second reads those caches to build wall
' supports. Any exception is shown in a message box and the partly filled result is still
' returned.
Imports System.Text
Imports AxisVM
Imports System.Collections.Concurrent

Partial Public Class frm3Dto2D
    Inherits Form

    ''' <summary>
    ''' aDomainUID is a domain UID and is looked up in AllAxDomains. The returned MyDomain always
    ''' has its four lists created, even when reading fails partway.
    ''' </summary>
    Public Function PrepareDomain(aDomainUID As Integer) As MyDomain

        ' Created before the Try so that the Catch path can still return it with whatever was
        ' gathered up to the failure.
        Dim ds As New MyDomain

        Dim dom As AxisVMDomain = Nothing

        Try

#Region "Interior"

1:          ds.ColumnsAsLoad = New List(Of myConnectedColumnAbove)
2:          ds.ColumnsAsSupport = New List(Of myConnectedColumnBelow)
3:          ds.WallsAsLoad = New List(Of myConnectedWallAbove)
4:          ds.WallsAsSupport = New List(Of myConnectedWallBelow)
5:          ds.DomainUID = aDomainUID

7:          If (AllAxDomains.TryGetValue(aDomainUID, dom) = False Or IsNothing(dom)) Then Throw New System.Exception(String.Format("Domain with uindex {0} not found !", aDomainUID))
8:
            ' Holds the domain's contour line indices, which are read straight from the AxisVM
            ' domain.
            Dim lines As Array
10:         lines = dom.ContourLines
11:
            ' Distinct start and end node indices of the contour lines, kept in first-seen order;
            ' element 0 later fixes the level.
            Dim plist As List(Of Integer)
12:         plist = New List(Of Integer)

            Dim al As AxisVMLine = Nothing
13:
            ' Each contour line adds its two end nodes to plist, so shared corner nodes appear
            ' only once.
            For Each ln As Integer In lines

                ' The progress text is looked up by resource key plus the ResourceEnding suffix
                ' and refreshed once per contour line.
                UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_domain_contour" & ResourceEnding))

                ' The line UID is the key of the shared AllUsedAxLines cache.
                Dim aluid = AxLines.get_UID(ln)

                ' On a cache miss the line object is fetched from AxLines and stored. TryAdd on
                ' the concurrent dictionary leaves an existing entry untouched.
                If (AllUsedAxLines.TryGetValue(aluid, al) = False) Then

                    al = AxLines(ln)
                    AllUsedAxLines.TryAdd(aluid, al)

                End If

                ' StartNode and EndNode are node indices, not UIDs, so plist holds indices.
                Dim pp1 As Integer = al.StartNode
                Dim pp2 As Integer = al.EndNode
14:
15:
16:
17:             If plist.Contains(pp1) = False Then
18:
                    plist.Add(pp1)
19:
                End If

20:             If plist.Contains(pp2) = False Then
21:
                    plist.Add(pp2)
22:
                End If

23:
            Next

            ' The level is taken from the first contour node's Z, so every contour node is assumed
            ' to lie at that height. An empty contour makes plist(0) throw, and the Catch handles
            ' it.
            Dim mn2 As myNode = Nothing
            ' ListofNodes is keyed by node UID, so the index in plist is converted first.
            If (ListofNodes.TryGetValue(AxNodes.get_UID(plist(0)), mn2) = False) Then Throw New Exception("Node not found !")
            ds.LevelZ = mn2.NodeZ

            Dim mc As MyChecks = Nothing

            ' When grouping is on, every domain at exactly the same LevelZ (strict Double
            ' equality) shares one MyChecks. Columns and walls handled for one domain at that
            ' level are then skipped for the others.
            If (cbGroup.Checked = True) Then

                mc = ChecksList.Find(
                    Function(ms)
                        Return (ms.LevelZ = ds.LevelZ)
                    End Function)

            Else

                ' When grouping is off, each domain keeps its own check record keyed by its UID.
                mc = ChecksList.Find(
                    Function(ms)
                        Return (ms.DomainUID = aDomainUID)
                    End Function)

            End If


            ' On the first visit a record is created and added to ChecksList before its fields are
            ' set. That order works because MyChecks is a reference type, as the Is Nothing test
            ' shows.
            If (mc Is Nothing) Then

                mc = New MyChecks
                ChecksList.Add(mc)

                mc.LevelZ = ds.LevelZ

                mc.DomainUID = ds.DomainUID
                ' These four lists hold member UIDs for columns and domain UIDs for walls. Their
                ' Contains tests below decide whether an item is processed again.
                mc.CheckedColumnsAbove = New List(Of Integer)
                mc.CheckedColumnsBelow = New List(Of Integer)
                mc.CheckedDomainsAbove = New List(Of Integer)
                mc.CheckedDomainsBelow = New List(Of Integer)

            End If

            ' Holds every node of the whole model at this level, not only the nodes on this
            ' domain's contour.
            Dim PlanarNodes As List(Of myNode) = New List(Of myNode)

            ' Uses a band of plus or minus DTol; for example LevelZ 3.0 with DTol 0.01 accepts Z
            ' from 2.99 to 3.01. The query is lazy and is evaluated again by Count and ToList.
            Dim VaildNodesList = From myN In ListofNodes.Values Where ((myN.NodeZ >= (ds.LevelZ - DTol) And myN.NodeZ <= (ds.LevelZ + DTol)))

            If (VaildNodesList.Count > 0) Then

                PlanarNodes = VaildNodesList.ToList

                ' Sorting by NodeUID makes the visiting order, and so the order of the output
                ' lists, repeatable.
                PlanarNodes = (From myN In PlanarNodes Order By myN.NodeUID).ToList

            Else

                ' Reached only if no node lies in the band. This cannot happen for a valid contour
                ' node, whose own Z defines the level.
                Throw New Exception("Nodes not found !")

            End If

            Dim mm As AxisVMMember = Nothing
26:         For Each pn In PlanarNodes

                ' The progress text is refreshed once for each level node.
                UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_nodes_in_level" & ResourceEnding))

                For i = 0 To pn.ConMembersUIDS.Count - 1

                    Dim mm_uid As Integer = pn.ConMembersUIDS(i)

                    ' A missing member aborts the whole domain through the Catch. The Or evaluates
                    ' both tests.
                    If (AllAxMembers.TryGetValue(mm_uid, mm) = False Or IsNothing(mm)) Then Throw New System.Exception(String.Format("Member with uindex {0} not found !", mm_uid))

                    ' Start and end releases are both read for every member. They are used only
                    ' when the member is a column that becomes a support.
                    Dim r1 As RReleases
37:                 mm.GetStartReleases(r1)
                    Dim r2 As RReleases
38:                 mm.GetEndReleases(r2)
39:
                    If (mm.IsColumn = ELongBoolean.lbTrue) Then

                        'outdir, top ,down for the convention
                        Dim inodes As New List(Of Integer)
40:                     inodes.Add(mm.StartNode)
41:                     inodes.Add(mm.EndNode)

                        ' The column's two end nodes are compared with the level. The result
                        ' decides whether the column is a support (below), a load (above) or both.
                        Dim pdir As EDirection = ReadNodesBelowAbove(inodes, ds.LevelZ)
42:
                        ' A column reported as dBoth is handled here as a support and in the
                        ' following block as a load.
                        If (pdir = EDirection.dBelow Or pdir = EDirection.dBoth) Then

                            ' Skips a column already recorded below for this check record, so a
                            ' shared column is emitted only once.
                            If (mc.CheckedColumnsBelow.Contains(pn.ConMembersUIDS(i)) = False) Then

                                mc.CheckedColumnsBelow.Add(pn.ConMembersUIDS(i))

                                UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_column_information_for" & ResourceEnding))

43:
                                Dim mcant As New myConnectedColumnBelow

44:
                                ' These locals are filled by reference from the member-type
                                ' getters. For a member type other than beam, rib or truss,
                                ' material and section stay 0.
                                Dim mcol As Integer
                                Dim msid As Integer
                                Dim mirc As Integer
                                Dim mstartp1 As RPoint3d
                                Dim mstartp2 As RPoint3d
                                Dim mnlt As ELineNonLinearity
                                Dim mresistance As Double
                                Dim mrotm As RMatrix3x3
                                Dim crotmz As Double

45:
46:
                                'to learn the below rotation of the column
47:
                                'using the rotation matrix
48:
49:
50:                             If (mm.MemberType = ELineType.ltBeam) Then

53:                                 mm.GetBeamData(mcol, msid, mirc, mstartp1, mstartp2)
54:
                                ElseIf (mm.MemberType = ELineType.ltRib) Then

55:                                 mm.GetRibData(mcol, msid, mirc, mstartp1, mstartp2)
56:
                                ElseIf (mm.MemberType = ELineType.ltTruss) Then

57:                                 mm.GetTrussData(mcol, msid, mnlt, mresistance)
58:
                                End If

                                ' For a truss only material and section are read. The
                                ' non-linearity and resistance outputs are not stored.
                                mcant.MaterialID = mcol
61:                             mcant.Height = mm.Length
62:                             mcant.CSID = msid
63:                             mcant.NodeUID = pn.NodeUID
                                ' The in-plane rotation of the column's local axes is the angle of
                                ' the (e22, e21) pair of the transformation matrix. For example
                                ' e21 = 0 and e22 = 1 gives 0, and e21 = 1 and e22 = 0 gives pi/2,
                                ' in radians within -pi..pi.
                                mm.GetTrMatrix(mrotm)
                                crotmz = Math.Atan2(mrotm.e21, mrotm.e22)
                                mcant.Rotation = crotmz


                                ' The end of the column that sits on the current node gets its
                                ' rigid releases stored as Above, and the far end's releases are
                                ' stored as Below. When the column ends rather than starts here,
                                ' r1 and r2 swap roles. Only rigid release types are copied; all
                                ' others leave the fields at their defaults.
                                If (mm.StartNode = AxNodes.get_IndexOfUID(pn.NodeUID)) Then
65:                                 If (r1.xx.ReleaseType = EReleaseType.rtRigid) Then

                                        'local releases
66:                                     mcant.ReleaseXAbove = ERelease.rRigid
67:
                                    End If

68:                                 If (r1.yy.ReleaseType = EReleaseType.rtRigid) Then
69:
                                        'local releases
                                        mcant.ReleaseYAbove = ERelease.rRigid
70:
                                    End If

71:                                 If (r2.xx.ReleaseType = EReleaseType.rtRigid) Then

                                        'local releases
72:                                     mcant.ReleaseXBelow = ERelease.rRigid
73:
                                    End If

74:                                 If (r2.yy.ReleaseType = EReleaseType.rtRigid) Then

                                        'local releases
75:                                     mcant.ReleaseYBelow = ERelease.rRigid
76:
                                    End If

77:
                                Else
78:
                                    'to release values fix
                                    If (r2.xx.ReleaseType = EReleaseType.rtRigid) Then
79:
                                        'local releases
                                        mcant.ReleaseXAbove = ERelease.rRigid
80:
                                    End If

81:                                 If (r2.yy.ReleaseType = EReleaseType.rtRigid) Then
82:
                                        'local releases
                                        mcant.ReleaseYAbove = ERelease.rRigid
83:
                                    End If

84:                                 If (r1.xx.ReleaseType = EReleaseType.rtRigid) Then

                                        'local releases
85:                                     mcant.ReleaseXBelow = ERelease.rRigid
86:
                                    End If

87:                                 If (r1.yy.ReleaseType = EReleaseType.rtRigid) Then
88:
                                        'local releases
                                        mcant.ReleaseYBelow = ERelease.rRigid
89:
                                    End If

90:
                                End If

                                ds.ColumnsAsSupport.Add(mcant)

                            End If

                        End If

                        ' Column loads are gathered only when load export is on. A dBoth column
                        ' passes through the level and is handled here as well as above.
                        If (pdir = EDirection.dAbove Or pdir = EDirection.dBoth) And cbExportLoads.Checked = True Then

                            If (mc.CheckedColumnsAbove.Contains(pn.ConMembersUIDS(i)) = False) Then

                                mc.CheckedColumnsAbove.Add(pn.ConMembersUIDS(i))
                                UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_column_information_for_load" & ResourceEnding))
                                'read stresses from the column
                                Dim mLoad As New myConnectedColumnAbove

94:                             mLoad.Loads = New List(Of myLoads)

                                ' Force results are addressed by member index, so the UID is
                                ' converted.
                                Dim mm_indx As Integer = AxMembers.get_IndexOfUID(pn.ConMembersUIDS(i))
                                ' Builds a one-dimensional array with lower bound 1 and one slot
                                ' per linear-static section; for example 5 sections gives indices
                                ' 1..5.
                                Dim uindexes() As Integer = New Integer() {AxMembers(mm_indx).get_SectionsCount(EAnalysisType.atLinearStatic)}
                                Dim uindexes2() As Integer = New Integer() {1}
95:
                                Dim forcevals As Array = Array.CreateInstance(GetType(RLineForceValues), uindexes, uindexes2)
96:
                                Dim forcevals2 As Array = Array.CreateInstance(GetType(Double), uindexes, uindexes2)
97:
                                ' Passed by reference to the force call as its second output
                                ' array.
                                Dim forcevals3 As Array = Nothing
98:                             For i2 = 1 To AxLoadCases.Count
99:
                                    ' Load cases are walked by index 1..Count, and each case that
                                    ' has results adds one myLoads.
                                    Dim lds As myLoads = New myLoads
                                    ' Cleared before each call so that the API supplies a fresh
                                    ' array for that load case.
                                    forcevals = Nothing
100:
                                    ' A case is recorded only if the returned array's upper bound
                                    ' exceeds 0. The axial force Nx is taken at the section
                                    ' touching the level: index 1 when the column starts at this
                                    ' node, the last index otherwise. For example, with 5 sections
                                    ' and the column ending here, forcevals(5) is used.
                                    Dim mcount As Integer = AxForces.GetMemberForcesByLoadCaseId(mm_indx, i2, 0, EAnalysisType.atLinearStatic, forcevals, forcevals3)

                                    'Statics
                                    If (UBound(forcevals, 1) > 0) Then
101:                                    If (mm.StartNode = AxNodes.get_IndexOfUID(pn.NodeUID)) Then
102:                                        lds.LoadCaseUID = AxLoadCases.get_UID(i2)
103:                                        lds.SLoadIntensity = forcevals(1).lfvNx
104:
                                        Else
106:                                        lds.LoadCaseUID = AxLoadCases.get_UID(i2)
107:                                        lds.SLoadIntensity = forcevals(UBound(forcevals, 1)).lfvNx
108:
                                        End If
109:                                    mLoad.Loads.Add(lds)
                                    End If
110:
                                Next

                                Dim np As RPoint3d

                                ' The load is placed at the level node's own coordinates.
                                np.x = pn.NodeX
                                np.y = pn.NodeY
                                np.z = pn.NodeZ

111:                            mLoad.NodeCoord = np
112:                            mLoad.NodeUID = pn.NodeUID
                                'can also add stresses of node if known before adding in
113:
                                'column as load
114:                            ds.ColumnsAsLoad.Add(mLoad)

                            End If

                        End If

                    End If
115:
                Next

                '*************************************************************
                'Get domains First step 


                Dim ldm2 As AxisVMDomain = Nothing

                ' Both caches are rebuilt for each level node. They pass each wall's contour
                ' member UIDs and contour node indices from the load pass to the support pass
                ' below.
                Dim DomainsDictionary As ConcurrentDictionary(Of Integer, List(Of Integer)) = New ConcurrentDictionary(Of Integer, List(Of Integer))
                Dim DomainsDictionaryGroups As ConcurrentDictionary(Of Integer, List(Of Integer)) = New ConcurrentDictionary(Of Integer, List(Of Integer))

                ' First pass over the node's wall domains. It fills the caches and collects wall
                ' loads.
                For j = 0 To pn.ConDomainsUIDs.Count - 1

1151:
                    Dim ldu As Integer = pn.ConDomainsUIDs(j)

                    If (AllAxDomains.TryGetValue(ldu, ldm2) = False Or IsNothing(ldm2)) Then Throw New System.Exception(String.Format("Domain with uid {0} not found !", ldu))

                    ' Only wall domains are considered, and the second pass skips the same
                    ' domains, so every wall it visits has cache entries.
                    If (ldm2.IsWall() = ELongBoolean.lbFalse) Then Continue For

                    Dim ldln = New List(Of Integer)

                    Dim larr2 As Array = ldm2.ContourLines

                    For Each ln2 As Integer In larr2

                        ' A contour line is kept, by its member UID and once only, when its member
                        ' index is positive.
                        Dim uid = AxMembers.get_IndexOfUID(MemberUIDofLineUID(AxLines.get_UID(ln2)))
                        Dim muid = MemberUIDofLineUID(AxLines.get_UID(ln2))

                        If (uid > 0) Then

                            If (ldln.Contains(muid) = False) Then ldln.Add(muid)

                        End If

                    Next

                    ' TryAdd keeps the first entry if the same domain UID appears twice in the
                    ' node's list.
                    DomainsDictionary.TryAdd(ldu, ldln)

                    Dim plist2 As List(Of Integer) = New List(Of Integer)
127:                For k = 0 To ldln.Count - 1

                        Dim ldm3 As AxisVMMember = Nothing
                        Dim atm = ldln(k)

                        ' Collects the distinct end-node indices of the wall's contour members.
                        ' ReadNodesBelowAbove uses them to place the wall relative to the level.
                        If (AllAxMembers.TryGetValue(atm, ldm3) = False Or IsNothing(ldm3)) Then Throw New System.Exception(String.Format("Member with uindex = {0}, not found !", atm))
                        Dim pp1 As Integer = ldm3.StartNode
                        Dim pp2 As Integer = ldm3.EndNode
126:
                        If (plist2.Contains(pp1) = False) Then
128:                        plist2.Add(pp1)
                        End If

                        If (plist2.Contains(pp2) = False) Then
129:                        plist2.Add(pp2)
                        End If

130:
                    Next

                    DomainsDictionaryGroups.TryAdd(ldu, plist2)

                    Dim pdir As EDirection

                    ' The wall's direction is taken from all its contour nodes, not only those
                    ' touching this node.
                    pdir = ReadNodesBelowAbove(plist2, ds.LevelZ)

                    ' Wall loads are gathered only for walls above or crossing the level, and only
                    ' when load export is on.
                    If (pdir = EDirection.dAbove Or pdir = EDirection.dBoth) And cbExportLoads.Checked = True Then

                        ' Marking the wall as checked makes later nodes, or grouped domains at the
                        ' same level, skip it.
                        If (mc.CheckedDomainsAbove.Contains(ldu) = False) Then

                            mc.CheckedDomainsAbove.Add(ldu)

                            For Each ln2 In ldln

                                Dim ldm4 As AxisVMMember = Nothing

                                If (AllAxMembers.TryGetValue(ln2, ldm4) = False Or IsNothing(ldm4)) Then Throw New System.Exception(String.Format("Member with uindex = {0}, not found !", ln2))

                                Dim pn1 As myNode = Nothing
                                Dim pn2 As myNode = Nothing

                                ' Node coordinates come from ListofNodes by UID, so both ends must
                                ' have been loaded there.
                                If (ListofNodes.TryGetValue(AxNodes.get_UID(ldm4.StartNode), pn1) = False Or IsNothing(pn1)) Then Throw New System.Exception("Start node not found !")
                                If (ListofNodes.TryGetValue(AxNodes.get_UID(ldm4.EndNode), pn2) = False Or IsNothing(pn2)) Then Throw New System.Exception("End node not found !")

                                Dim ndp1 As RPoint3d

                                ndp1.x = pn1.NodeX
                                ndp1.y = pn1.NodeY
                                ndp1.z = pn1.NodeZ

                                Dim ndp2 As RPoint3d

                                ndp2.x = pn2.NodeX
                                ndp2.y = pn2.NodeY
                                ndp2.z = pn2.NodeZ

                                ' For a wall wholly above, only contour edges lying at the level
                                ' (both ends within 0.001) become line loads. That is the wall's
                                ' foot on this floor.
                                If (pdir = EDirection.dAbove) Then

                                    'Down Doamin (Below)
                                    If (Math.Abs(ndp1.z - ds.LevelZ) < 0.001 And Math.Abs(ndp2.z - ds.LevelZ) < 0.001) Then
                                        'check planar points
                                        'on current surfacelevel
                                        'remove dublicates !

                                        Dim mwc As New myConnectedWallAbove
                                        ' ListID records the wall's position in the node's
                                        ' connected-domain list.
                                        mwc.SNode = ndp1
                                        mwc.ENode = ndp2
                                        mwc.ListID = j
                                        ' Contains stops an entry equal to one already in the list
                                        ' from being added again.
                                        If (ds.WallsAsLoad.Contains(mwc) = False) Then ds.WallsAsLoad.Add(mwc)

                                    End If

                                Else

                                    'Up Doamin 
                                    If (ndp1.z >= ds.LevelZ And ndp2.z >= ds.LevelZ And Math.Abs(ndp2.z - ndp1.z) < 0.001) Then

                                        ' For a wall crossing the level, every horizontal edge at
                                        ' or above the level is projected down to it. For example,
                                        ' an edge at Z 6.0 with LevelZ 3.0 is stored at Z 3.0.
                                        Dim mwc2 As New myConnectedWallAbove

                                        ndp1.z = ds.LevelZ
                                        ndp2.z = ds.LevelZ
                                        mwc2.SNode = ndp1
                                        mwc2.ENode = ndp2
                                        mwc2.ListID = j
                                        If (ds.WallsAsLoad.Contains(mwc2) = False) Then ds.WallsAsLoad.Add(mwc2)

                                    End If

                                End If

                            Next

                        End If

                    End If

                Next

116:            For j = 0 To pn.ConDomainsUIDs.Count - 1

                    ' Second pass over the same wall domains. It builds the supports from the
                    ' cached members and nodes.
                    Dim ldu As Integer = pn.ConDomainsUIDs(j)

                    ldm2 = Nothing

                    If (AllAxDomains.TryGetValue(ldu, ldm2) = False Or IsNothing(ldm2)) Then Throw New System.Exception(String.Format("Domain uid {0} not found !", ldu))

                    If (ldm2.IsWall = ELongBoolean.lbFalse) Then Continue For

                    Dim plist2 As List(Of Integer) = Nothing

                    ' The cache must hold this wall, or the domain is aborted through the Catch.
                    If (DomainsDictionaryGroups.TryGetValue(ldu, plist2) = False Or IsNothing(plist2)) Then Throw New System.Exception(String.Format("Contour node IDs of domain with uindex = {0}, not found !", ldu))

                    Dim pdir As EDirection

                    pdir = ReadNodesBelowAbove(plist2, ds.LevelZ)

131:                If (pdir = EDirection.dBelow Or pdir = EDirection.dBoth) And Not mc.CheckedDomainsBelow.Contains(ldu) Then

                        ' Only the first visit handles a wall below or crossing the level, across
                        ' all nodes and all domains sharing the check record.
                        mc.CheckedDomainsBelow.Add(ldu)
                        UpdateProgessBarAndLabel(My.Resources.ResourceManager.GetString("str_Reading_wall_information_for_support" & ResourceEnding))

                        Dim ldln As List(Of Integer) = Nothing

                        If (DomainsDictionary.TryGetValue(ldu, ldln) = False Or IsNothing(ldln)) Then Throw New System.Exception(String.Format("Contour member IDs of domain with uindex = {0}, not found !", ldu))

                        ' Member indices of the wall's horizontal contour member at the level
                        ' (top) and of one below it (bottom). If there are several, the last one
                        ' wins; if there is none, the value stays 0.
                        Dim grouptop As Integer
                        Dim groupbottom As Integer

                        For Each bntp In ldln

                            Dim bnidx = AxMembers.get_IndexOfUID(bntp)
                            Dim bnm As AxisVMMember = AxMembers(bnidx)
                            Dim pt1 = bnm.StartNode
                            Dim pt2 = bnm.EndNode

                            Dim np1 As RPoint3d
                            Dim np2 As RPoint3d

                            ' Coordinates are read directly from AxisVM by node index here, rather
                            ' than from ListofNodes.
                            AxNodes.GetNodeCoord(pt1, np1)
                            AxNodes.GetNodeCoord(pt2, np2)

                            ' For example, with LevelZ 3.0, a member from (0,0,3) to (5,0,3) is
                            ' the top and one from (0,0,0) to (5,0,0) is the bottom. Vertical
                            ' edges are neither.
                            If (Math.Abs(np1.z - np2.z) < 0.001 And Math.Abs(np1.z - ds.LevelZ) < 0.001) Then
                                grouptop = bnidx
                            Else
                                If (Math.Abs(np1.z - np2.z) < 0.001 And np1.z < ds.LevelZ) Then
                                    groupbottom = bnidx
                                End If
                            End If
                        Next

                        For Each bntp In ldln

                            Dim bnidx = AxMembers.get_IndexOfUID(bntp)

                            Dim dm2 As AxisVMMember = Nothing

                            ' Each contour member must exist in AllAxMembers, or the domain is
                            ' aborted.
                            If (AllAxMembers.TryGetValue(bntp, dm2) = False Or IsNothing(dm2)) Then Throw New System.Exception(String.Format("Member uid {0} not found !", bntp))

                            Dim sn As myNode = Nothing
                            Dim sn2 As myNode = Nothing

                            If (ListofNodes.TryGetValue(AxNodes.get_UID(dm2.StartNode), sn) = False Or IsNothing(sn)) Then Throw New System.Exception("Start node not found !")
                            If (ListofNodes.TryGetValue(AxNodes.get_UID(dm2.EndNode), sn2) = False Or IsNothing(sn2)) Then Throw New System.Exception("End node not found !")

                            ' A wall wholly below gives one support per contour member lying at
                            ' the level, and MemberUID is that member's UID.
                            If (pdir = EDirection.dBelow) Then

                                'upper domain
                                If (Math.Abs(sn.NodeZ - ds.LevelZ) < 0.001 And Math.Abs(sn2.NodeZ - ds.LevelZ) < 0.001) Then
132:
                                    Dim nd As New myConnectedWallBelow
133:
                                    'install height needs to be recacualted for OpenSlab
135:
                                    Dim srf As RSurfaceAttr
                                    ' Material and thickness come from the wall's surface
                                    ' attributes, and the thickness is stored as the support
                                    ' width.
                                    ldm2.GetSurfaceAttr(srf)

137:                                nd.Height = CalculateHeight(plist2, EDirection.dBelow, ds.LevelZ)

138:                                nd.MaterialID = srf.MaterialId
139:                                ' beam center line calculation for mid plane calculation
                                    nd.Width = srf.Thickness
                                    nd.TopHinge = New myHinge
                                    nd.BottomHinge = New myHinge

                                    ' Scans every edge connection, with 1-based indices, that
                                    ' belongs to this wall or to the floor domain. A connection on
                                    ' the top member sets the top hinge stiffness and one on the
                                    ' bottom member sets the bottom hinge. If several match, the
                                    ' last one wins.
                                    For idx3 = 1 To AxEdgeConnections.Count

                                        Dim erec As REdgeConnectionRec
                                        AxEdgeConnections.GetRec(idx3, erec)

                                        If (erec.DomainId = AxDomains.get_IndexOfUID(ldu) Or erec.DomainId = AxDomains.get_IndexOfUID(aDomainUID)) Then
                                            If (AxLines(erec.LineId).MemberID = grouptop) Then
                                                nd.TopHinge.Rxx = erec.Stiffnesses.xx
                                            ElseIf (AxLines(erec.LineId).MemberID = groupbottom) Then
                                                nd.BottomHinge.Rxx = erec.Stiffnesses.xx
                                            End If
                                        End If


                                    Next

140:                                nd.MemberUID = bntp
141:                                ds.WallsAsSupport.Add(nd)


                                End If

                            Else

                                'Domain bottom
                                If (sn.NodeZ <= ds.LevelZ And sn2.NodeZ <= ds.LevelZ And Math.Abs(sn2.NodeZ - sn.NodeZ) < 0.001) Then

                                    ' Reached for a wall crossing the level. Each horizontal
                                    ' contour edge at or below the level is mapped straight up
                                    ' onto the level nodes with the same X and Y.
                                    Dim srf As RSurfaceAttr
                                    ldm2.GetSurfaceAttr(srf)

                                    ' Looks up the level node above each end, matched within DTol.
                                    ' The trailing 1 is passed through as given.
                                    Dim n1 As Integer = AxNodes.IndexOf(sn.NodeX, sn.NodeY, ds.LevelZ, DTol, 1)
                                    Dim n2 As Integer = AxNodes.IndexOf(sn2.NodeX, sn2.NodeY, ds.LevelZ, DTol, 1)

                                    ' Supports are made only when both projected ends exist as
                                    ' nodes.
                                    If (n1 > 0 And n2 > 0) Then

                                        ' The node chain between the two level nodes is walked
                                        ' pair by pair to find the members along it; for example
                                        ' nodes [a,b,c] give pairs a-b and b-c.
                                        Dim gnds As List(Of Integer) = FindNodesBetween(n1, n2)
                                        Dim mmids As New List(Of Integer)

                                        For k = 0 To gnds.Count - 2

142:
143:
144:
                                            'search for line
                                            Dim dmm As Integer = AxLines.IndexOf(gnds(k), gnds(k + 1))
                                            ' A line is searched in both directions because it may
                                            ' run either way between the pair. If none is found, a
                                            ' message is shown and mmid_cur stays 0, so that pair
                                            ' adds nothing.
                                            Dim mmid_cur As Integer = 0
                                            If (dmm > 0) Then
                                                mmid_cur = AxLines(dmm).MemberID
                                            Else
                                                dmm = AxLines.IndexOf(gnds(k + 1), gnds(k))
                                                If (dmm > 0) Then
                                                    mmid_cur = AxLines(dmm).MemberID
                                                Else
                                                    MsgBox("No Line " & Chr(13) & Chr(10) & gnds(k) & Chr(13) & Chr(10) & gnds(k + 1))
                                                End If
                                            End If
145:
146:
147:
                                            'first check if member is already added
                                            If (mmids.Contains(mmid_cur) = False And mmid_cur > 0) Then
148:
                                                'solution to overlapping
                                                mmids.Add(AxLines(dmm).MemberID)
149:
                                            End If

                                        Next
150:
                                        ' Each distinct member found along the chain becomes one
                                        ' support, with the wall's height, material, thickness and
                                        ' hinges. The member index is converted to its UID.
                                        For Each idx As Integer In mmids

                                            Dim nd As New myConnectedWallBelow

                                            ' The height is computed from the wall's full contour
                                            ' node set, so every support from this wall gets the
                                            ' same value.
                                            nd.Height = CalculateHeight(plist2, EDirection.dBelow, ds.LevelZ)

                                            nd.MaterialID = srf.MaterialId
                                            ' beam center line calculation for mid plane calculation
                                            nd.Width = srf.Thickness
                                            nd.TopHinge = New myHinge
                                            nd.BottomHinge = New myHinge

                                            ' Uses the same hinge lookup as the wall-below case,
                                            ' based on the wall's own top and bottom contour
                                            ' members.
                                            For idx3 = 1 To AxEdgeConnections.Count

                                                Dim erec As REdgeConnectionRec
                                                AxEdgeConnections.GetRec(idx3, erec)

                                                If (erec.DomainId = AxDomains.get_IndexOfUID(ldu) Or erec.DomainId = AxDomains.get_IndexOfUID(aDomainUID)) Then
                                                    If (AxLines(erec.LineId).MemberID = grouptop) Then
                                                        nd.TopHinge.Rxx = erec.Stiffnesses.xx
                                                    ElseIf (AxLines(erec.LineId).MemberID = groupbottom) Then
                                                        nd.BottomHinge.Rxx = erec.Stiffnesses.xx
                                                    End If
                                                End If


                                            Next

151:                                        nd.MemberUID = AxMembers.get_UID(idx)
152:                                        ds.WallsAsSupport.Add(nd)
153:
                                        Next

                                        mmids = Nothing

                                    End If

                                End If

                            End If

                        Next

                    End If


                Next


            Next

#End Region

        Catch ex As Exception

            ' Any failure ends the whole reading. The message shows the most recent numeric label
            ' reached (Err.Erl), the source, the stack trace and the text.
            MsgBox("Error  Zeile" & Err.Erl() & Chr(13) & Chr(10) &
                   ex.Source & Chr(13) & Chr(10) & ex.StackTrace & Chr(13) & Chr(10) & ex.Message)

        End Try

        ' Returned on both paths, so after an error the caller receives a partly filled MyDomain,
        ' and its ChecksList entries may already be marked.
        Return ds

    End Function

End Class
