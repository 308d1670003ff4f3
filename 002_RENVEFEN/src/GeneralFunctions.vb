' Geometry helpers for AxisVM model data: rounded vector lengths and differences, 90-degree offset
' vectors, exact point equality, and several point-in-polygon and segment-intersection tests.
' PointonPolygon and getSlabMidpoint read a domain's contour lines and nodes through the shared
' AxisVMVariables collections. SortPolygonLines chains members from AxisVMVariables.AxisMembers
' into an ordered vertex list, so those collections must be filled before any of these calls.
' isInside builds on doIntersect, which builds on orientation and onSegment, and all four use only
' x and y. Lengths, differences and the slab midpoint are rounded to three decimals.
Imports System.Math

Public Class GeneralFunctions

    ''' <summary>
    ''' Lengths are rounded to three decimals, so a vector (3, 4) gives 5 and differences below
    ''' 0.0005 disappear.
    ''' </summary>
    Public Shared Function VectorLength(Vector1 As AxisVM.RPoint2d) As Double
        Return Round(Sqrt((Vector1.Coord1 ^ 2 + Vector1.Coord2 ^ 2)), 3)
    End Function
    Public Shared Function VectorLength(Vector1 As AxisVM.RPoint3d) As Double
        Return Round(Sqrt((Vector1.x ^ 2 + Vector1.y ^ 2 + Vector1.z ^ 2)), 3)
    End Function
    ''' <summary>
    ''' Only x and y of the node are used, giving the length in the plane.
    ''' </summary>
    Public Shared Function VectorLength(Vector1 As AxisVM.RNode) As Double
        Return Round(Sqrt((Vector1.x ^ 2 + Vector1.y ^ 2)), 3)
    End Function

    ''' <summary>
    ''' Each component of Vector1 minus Vector2 is rounded to three decimals; for example (2.0004,
    ''' 1) minus (1, 1) gives (0, 0).
    ''' </summary>
    Public Shared Function VectorSubstraction(Vector1 As AxisVM.RNode, Vector2 As AxisVM.RNode) As AxisVM.RNode
        Dim ReturnVector As AxisVM.RNode

        ReturnVector.x = Round(Vector1.x - Vector2.x, 3)
        ReturnVector.y = Round(Vector1.y - Vector2.y, 3)

        Return ReturnVector
    End Function
    Public Shared Function VectorSubstraction(Vector1 As AxisVM.RPoint2d, Vector2 As AxisVM.RPoint2d) As AxisVM.RPoint2d
        Dim ReturnVector As AxisVM.RPoint2d

        ReturnVector.Coord1 = Round(Vector1.Coord1 - Vector2.Coord1, 3)
        ReturnVector.Coord2 = Round(Vector1.Coord2 - Vector2.Coord2, 3)

        Return ReturnVector
    End Function
    Public Shared Function VectorSubstraction(Vector1 As AxisVM.RPoint3d, Vector2 As AxisVM.RPoint3d) As AxisVM.RPoint3d
        Dim ReturnVector As AxisVM.RPoint3d

        ReturnVector.x = Round(Vector1.x - Vector2.x, 3)
        ReturnVector.y = Round(Vector1.y - Vector2.y, 3)
        ReturnVector.z = Round(Vector1.z - Vector2.z, 3)

        Return ReturnVector
    End Function

    ''' <summary>
    ''' Coordinates are compared exactly with no tolerance, so points that differ only by rounding
    ''' noise count as different; the vertex chaining in PointonPolygon and SortPolygonLines depends
    ''' on this match.
    ''' </summary>
    Public Shared Function IsSamePoint(Point1 As AxisVM.RPoint3d, Point2 As AxisVM.RPoint3d) As Boolean
        Dim ReturnVector = False
        If Point1.x = Point2.x And Point1.y = Point2.y And Point1.z = Point2.z Then
            ReturnVector = True
        End If
        Return ReturnVector
    End Function

    ''' <summary>
    ''' Tests whether NodePoint lies inside the contour of the domain at ElementID by ray casting in
    ''' the xy plane, after reorienting coordinates when the domain normal points along x or y.
    ''' NodePoint is received ByVal, so the coordinate swaps below do not reach the caller.
    ''' </summary>
    Public Function PointonPolygon(NodePoint As AxisVM.RPoint3d, ElementID As Integer) As Boolean
        Dim ReturnValue As Boolean
        Dim i As Integer
        Dim n1, n2 As Integer
        Dim coord() As AxisVM.RPoint3d = New AxisVM.RPoint3d() {}
        Dim j As Integer

        Dim lin0 As AxisVM.IAxisVMLine
        Dim P0, P1, N As AxisVM.RPoint3d
        Dim xmin, ymin, zmin, xmax, ymax, zmax, xi As Double
        Dim eps As Double = 0.001

        ReturnValue = False
        n1 = -1
        n2 = -1

        Dim Domain As AxisVM.IAxisVMDomain
        Domain = AxisVMVariables.AxisDomains.Item(ElementID)
        Dim elvonallok = Domain.ContourLines
        xmin = 0 : ymin = 0 : zmin = 0 : xmax = 0 : ymax = 0 : zmax = 0
        ' The first contour line adds its end node. Each later line adds its start node when its
        ' end matches the last stored point and its end node otherwise, so coord holds one vertex
        ' per line in contour order.
        For i = LBound(elvonallok) To UBound(elvonallok)
            Dim LineID As Integer = elvonallok(i)
            lin0 = AxisVMVariables.AxisLines.Item(LineID)
            n1 = AxisVMVariables.AxisNodes.GetNodeCoord(lin0.StartNode, P0)
            n2 = AxisVMVariables.AxisNodes.GetNodeCoord(lin0.EndNode, P1)

            If coord.Length > 0 Then
                If IsSamePoint(coord(UBound(coord)), P1) Then
                    ReDim Preserve coord(UBound(coord) + 1)
                    coord(UBound(coord)) = P0
                Else
                    ReDim Preserve coord(UBound(coord) + 1)
                    coord(UBound(coord)) = P1
                End If
            Else
                ReDim Preserve coord(UBound(coord) + 1)
                coord(UBound(coord)) = P1
            End If

            ' The line at index 1 resets all six bounds to its start node. The comparisons below
            ' leave xmin, ymin and zmin holding the largest coordinate seen and xmax, ymax and
            ' zmax the smallest, which is why the crossing test checks NodePoint.z <= zmin and >=
            ' zmax.
            If i = 1 Then
                xmin = P0.x : xmax = P0.x : ymin = P0.y : ymax = P0.y : zmin = P0.z : zmax = P0.z
            End If
            If P0.x > xmin Then xmin = P0.x
            If P0.x < xmax Then xmax = P0.x
            If P1.x > xmin Then xmin = P1.x
            If P1.x < xmax Then xmax = P1.x
            If P0.y > ymin Then ymin = P0.y
            If P0.y < ymax Then ymax = P0.y
            If P1.y > ymin Then ymin = P1.y
            If P1.y < ymax Then ymax = P1.y
            If P0.z > zmin Then zmin = P0.z
            If P0.z < zmax Then zmax = P0.z
            If P1.z > zmin Then zmin = P1.z
            If P1.z < zmax Then zmax = P1.z
        Next
        ' A normal within 0.001 of unit x swaps x with z in every vertex and in NodePoint. A
        ' normal near unit y swaps y with z. Either way the domain is tested in the xy plane and
        ' its former x range becomes the z range. A normal near unit z leaves the coordinates
        ' unchanged.
        Domain.GetNormalVector(N)
        'Megvizsgálni hogy a normálvektorhoz képest más koordináta síkra kell elforgatni e a polygont és a pontot:

        If Abs(N.x - 1) < eps Or Abs(N.y - 1) < eps Or Abs(N.z - 1) < eps Then
            If Abs(N.x - 1) < eps Then
                For i = LBound(coord) To UBound(coord)
                    xi = coord(i).x
                    coord(i).x = coord(i).z
                    coord(i).z = xi
                Next
                xi = NodePoint.x
                NodePoint.x = NodePoint.z
                NodePoint.z = xi
                zmax = xmax : zmin = xmin
            End If


            If Abs(N.y - 1) < eps Then
                For i = LBound(coord) To UBound(coord)
                    xi = coord(i).y
                    coord(i).y = coord(i).z
                    coord(i).z = xi
                Next
                xi = NodePoint.y
                NodePoint.y = NodePoint.z
                NodePoint.z = xi
                zmax = xmax : zmin = xmin
            End If

            If Abs(N.y) < eps And Abs(N.x - 1) >= eps And Abs(N.z - 1) >= eps Then
                xi = NodePoint.z
                NodePoint.x = Sqrt(NodePoint.x ^ 2 + NodePoint.z ^ 2)
                NodePoint.z = NodePoint.y
                NodePoint.y = xi
                For i = LBound(coord) To UBound(coord)
                    xi = coord(i).z
                    coord(i).x = Sqrt(coord(i).x ^ 2 + coord(i).z ^ 2)
                    coord(i).z = coord(i).y
                    coord(i).y = xi
                Next
                zmax = ymax : zmin = ymin
            End If

            If Abs(N.x) < eps And Abs(N.y - 1) >= eps And Abs(N.z - 1) >= eps Then
                xi = NodePoint.z
                NodePoint.y = Sqrt(NodePoint.y ^ 2 + NodePoint.z ^ 2)
                NodePoint.z = NodePoint.x
                NodePoint.x = xi
                For i = LBound(coord) To UBound(coord)
                    xi = coord(i).z
                    coord(i).y = Sqrt(coord(i).y ^ 2 + coord(i).z ^ 2)
                    coord(i).z = coord(i).x
                    coord(i).x = xi
                Next
                zmax = xmax : zmin = xmin
            End If
        End If
        ' n1 and n2 hold the GetNodeCoord results for the last contour line; the test runs only
        ' when both are positive, otherwise False is returned.
        If n1 > 0 And n2 > 0 Then
            j = UBound(coord)
            For i = LBound(coord) To UBound(coord)
                ' In this crossing-number test, edge (j, i) toggles the result when it straddles
                ' NodePoint.y and meets that horizontal line at or right of NodePoint.x. For the
                ' square (0,0),(2,0),(2,2),(0,2) and point (1,1), only the x = 2 edge toggles,
                ' giving True, provided the z range check also holds.
                If NodePoint.z <= zmin And NodePoint.z >= zmax And ((coord(i).y >= NodePoint.y) <> (coord(j).y >= NodePoint.y) And NodePoint.x <= (coord(j).x - coord(i).x) * (NodePoint.y - coord(i).y) / (coord(j).y - coord(i).y) + coord(i).x) Then
                    ReturnValue = Not ReturnValue
                End If
                j = i
            Next
        End If

        Return ReturnValue
    End Function
    ''' <summary>
    ''' Returns the centre of the axis-aligned bounding box of all contour line end nodes, seeded by
    ''' the first line, so Slab needs at least one contour line. Ends spanning x 0 to 4 and y 1 to 3
    ''' give (2, 2).
    ''' </summary>
    Public Function getSlabMidpoint(Slab As AxisVM.AxisVMDomain) As AxisVM.RPoint2d
        Dim arrLines = Slab.ContourLines

        Dim LineID As Integer
        Dim tmpLine As AxisVM.AxisVMLine = AxisVMVariables.AxisLines.Item(arrLines(LBound(arrLines)))
        Dim tmpNode1 As AxisVM.RNode
        Dim tmpNode2 As AxisVM.RNode

        AxisVMVariables.AxisNodes.GetNode(tmpLine.StartNode, tmpNode1)
        AxisVMVariables.AxisNodes.GetNode(tmpLine.EndNode, tmpNode2)
        Dim xMax As Double = Max(tmpNode1.x, tmpNode2.x)
        Dim yMax As Double = Max(tmpNode1.y, tmpNode2.y)

        Dim xMin As Double = Min(tmpNode1.x, tmpNode2.x)
        Dim yMin As Double = Min(tmpNode1.y, tmpNode2.y)

        For LineID = LBound(arrLines) + 1 To UBound(arrLines)
            tmpLine = AxisVMVariables.AxisLines.Item(arrLines(LineID))
            AxisVMVariables.AxisNodes.GetNode(tmpLine.StartNode, tmpNode1)
            AxisVMVariables.AxisNodes.GetNode(tmpLine.EndNode, tmpNode2)

            If tmpNode1.x > xMax Then xMax = tmpNode1.x
            If tmpNode2.x > xMax Then xMax = tmpNode2.x

            If tmpNode1.y > yMax Then yMax = tmpNode1.y
            If tmpNode2.y > yMax Then yMax = tmpNode2.y

            If tmpNode1.x < xMin Then xMin = tmpNode1.x
            If tmpNode2.x < xMin Then xMin = tmpNode2.x

            If tmpNode1.y < yMin Then yMin = tmpNode1.y
            If tmpNode2.y < yMin Then yMin = tmpNode2.y
        Next


        Dim tmpPoint As AxisVM.RPoint2d

        tmpPoint.Coord1 = Round((xMin + xMax) / 2, 3)
        tmpPoint.Coord2 = Round((yMin + yMax) / 2, 3)

        Return tmpPoint
    End Function

    ''' <summary>
    ''' Rotates the xy part 90 degrees counter-clockwise: (1, 0) becomes (0, 1) and (3, 4) becomes
    ''' (-4, 3). The result is a perpendicular of the same length.
    ''' </summary>
    Public Shared Function getOffsetVector(RefVector As AxisVM.RNode) As AxisVM.RNode
        Dim OffsetVector As AxisVM.RNode
        OffsetVector.x = -RefVector.y
        OffsetVector.y = RefVector.x
        Return OffsetVector
    End Function
    ''' <summary>
    ''' Same rotation as above; z is left at its default of zero.
    ''' </summary>
    Public Shared Function getOffsetVector(RefVector As AxisVM.RPoint3d) As AxisVM.RPoint3d
        Dim OffsetVector As AxisVM.RPoint3d
        OffsetVector.x = -RefVector.y
        OffsetVector.y = RefVector.x
        Return OffsetVector
    End Function
    ''' <summary>
    ''' A Nothing array shows a message and returns False. An empty array shows the same message and
    ''' also ends with False, because the loop does not run. Every element is checked, even after a
    ''' match.
    ''' </summary>
    Public Shared Function isInArray(Value As Integer, A As System.Array) As Boolean
        If A Is Nothing OrElse A.Length = 0 Then
            MsgBox("Error in function isInArray. Array is nothing.")
            If A Is Nothing Then Return False
        End If

        Dim ReturnValue As Boolean = False
        For i = LBound(A) To UBound(A)
            If A(i) = Value Then
                ReturnValue = True
            End If
        Next
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Assumes p, q and r are collinear, which callers check first with orientation, and only tests
    ''' that q falls inside the x and y bounding box of p and r. On a runtime error a message is
    ''' shown and the function falls through to return False.
    ''' </summary>
    Public Shared Function onSegment(p As AxisVM.RPoint3d, q As AxisVM.RPoint3d, r As AxisVM.RPoint3d) As Boolean
        On Error GoTo errorhandler
        If q.x <= Max(p.x, r.x) And q.x >= Min(p.x, r.x) And q.y <= Max(p.y, r.y) And q.y >= Min(p.y, r.y) Then
            Return True
        End If
        Return False
errorhandler:
        MsgBox("error")
    End Function

    ''' <summary>
    ''' Returns the sign of the 2D cross product of pq and qr: 0 for collinear, 1 for clockwise, 2
    ''' for counter-clockwise. For p (0,0), q (1,0), r (1,1) the value is 0*0 - 1*1 = -1, so the
    ''' result is 2. The zero test is exact.
    ''' </summary>
    Public Shared Function orientation(p As AxisVM.RPoint3d, q As AxisVM.RPoint3d, r As AxisVM.RPoint3d) As Integer
        On Error GoTo errorhandler
        Dim val = (q.y - p.y) * (r.x - q.x) - (q.x - p.x) * (r.y - q.y)

        If val = 0 Then
            Return 0
        End If

        If val > 0 Then
            Return 1
        End If
        Return 2
errorhandler:
        MsgBox("error")
    End Function

    ''' <summary>
    ''' In general position, the segments cross when each segment's ends lie on opposite sides of
    ''' the other. The four checks that follow cover collinear cases where an end lies on the other
    ''' segment, which includes segments that only touch at an end.
    ''' </summary>
    Public Shared Function doIntersect(p1 As AxisVM.RPoint3d, q1 As AxisVM.RPoint3d, p2 As AxisVM.RPoint3d, q2 As AxisVM.RPoint3d) As Boolean
        On Error GoTo errorhandler
        Dim o1 As Integer = orientation(p1, q1, p2)
        Dim o2 As Integer = orientation(p1, q1, q2)
        Dim o3 As Integer = orientation(p2, q2, p1)
        Dim o4 As Integer = orientation(p2, q2, q1)

        If o1 <> o2 And o3 <> o4 Then
            Return True
        End If

        If o1 = 0 And onSegment(p1, p2, q1) Then
            Return True
        End If

        If o2 = 0 And onSegment(p1, q2, q1) Then
            Return True
        End If

        If o3 = 0 And onSegment(p2, p1, q2) Then
            Return True
        End If

        If o4 = 0 And onSegment(p2, q1, q2) Then
            Return True
        End If

        Return False
errorhandler:
        MsgBox("error")
    End Function

    ''' <summary>
    ''' Casts a horizontal ray from p to x = 1000000 and counts the polygon edges it meets; an odd
    ''' count means inside. Vertices are visited from 0 to n-1, and the modulo wraps back to 0.
    ''' Edges beyond that x are never reached, and fewer than three vertices return False.
    ''' </summary>
    Public Shared Function isInside(polygon() As AxisVM.RPoint3d, n As Integer, p As AxisVM.RPoint3d) As Boolean
        On Error GoTo errorhandler
        If n < 3 Then
            Return False
        End If
        Dim extreme As AxisVM.RPoint3d
        extreme.x = 1000000
        extreme.y = p.y
        extreme.z = p.z
        Dim count = 0
        Dim i = 0
        Do
            Dim nextIndex As Integer = (i + 1) Mod n
            If doIntersect(polygon(i), polygon(nextIndex), p, extreme) Then
                ' When p is collinear with an edge the ray meets, the answer is whether p lies on
                ' that edge, so boundary points count as inside.
                If orientation(polygon(i), p, polygon(nextIndex)) = 0 Then
                    Return onSegment(polygon(i), p, polygon(nextIndex))
                End If
                count = count + 1
            End If
            i = nextIndex
        Loop While (i <> 0)
        Return count Mod 2 <> 0
errorhandler:
        MsgBox("error in function isInside()")
    End Function

    ''' <summary>
    ''' Chains members looked up in AxisMembers into ordered vertices, one per member, and sets the
    ''' shared AxisVMVariables.AxisMember along the way. The first member adds its end node; each
    ''' match then appends the far end of the next member touching the last point. Every member must
    ''' connect to the chain. Members A (P to Q) and B (Q to R) give [Q, R].
    ''' </summary>
    Public Shared Function SortPolygonLines(arrLines() As Integer) As System.Array
        Dim tmpPoint, tmpPoint1 As AxisVM.RPoint3d
        Dim tmpPoints() As AxisVM.RPoint3d

        Dim lstLines As List(Of Integer) = arrLines.ToList
        Dim adat As Integer = 0
        While Not lstLines.Count = 0
            Dim i As Integer = lstLines.Item(adat)
            AxisVMVariables.AxisMember = AxisVMVariables.AxisMembers.Item(i)

            Dim n1 As Integer = AxisVMVariables.AxisNodes.GetNodeCoord(AxisVMVariables.AxisMember.StartNode, tmpPoint)
            Dim n2 As Integer = AxisVMVariables.AxisNodes.GetNodeCoord(AxisVMVariables.AxisMember.EndNode, tmpPoint1)

            If Not tmpPoints Is Nothing Then
                If IsSamePoint(tmpPoints(UBound(tmpPoints)), tmpPoint1) Then
                    ReDim Preserve tmpPoints(tmpPoints.Length)
                    tmpPoints(UBound(tmpPoints)) = tmpPoint
                    lstLines.RemoveAt(adat)
                    ' Setting adat to -1 makes the increment below restart the scan at index 0 of
                    ' the shortened list; a member that does not match just moves the scan on.
                    adat = -1
                ElseIf IsSamePoint(tmpPoints(UBound(tmpPoints)), tmpPoint) Then
                    ReDim Preserve tmpPoints(tmpPoints.Length)
                    tmpPoints(UBound(tmpPoints)) = tmpPoint1
                    lstLines.RemoveAt(adat)
                    adat = -1
                End If
            Else
                ReDim tmpPoints(0)
                tmpPoints(UBound(tmpPoints)) = tmpPoint1
                lstLines.RemoveAt(adat)
                adat = -1
            End If
            adat = adat + 1
        End While
        Return tmpPoints
    End Function


End Class
