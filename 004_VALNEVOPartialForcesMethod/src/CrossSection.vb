' Reads an AxisVM cross-section into a model of up to three rectangles (top flange, web, bottom
' flange) held in public fields, shows those eight values in text boxes and draws the rectangles
' scaled into a picture box. LoadCrossSection must run before the form is shown. It turns the
' section polygons into point arrays with the vertical axis negated, screens custom and
' hollow-rectangle shapes with CheckIfHVHShape, and fills the fields from the rectangles, from
' vertex projections or from the section's catalog dimensions. The Load handler and
' RefreshProcedure both draw through CreatePolygon, ScalePolygon and DrawCrossSection. Each text
' box's LostFocus handler writes its value back to a field, divided by the unit factor ChangeUnit
' keeps, and redraws. Callers read the results through the public fields, GetFyD, GetCrossSection
' and IsNotHVH.
Imports System.Drawing.Imaging
Imports System.Math
Imports AxisVM

Public Class CrossSection

#Region "Instance Variables"
    ''' <summary>
    ''' Supplies the language suffix for resource keys and the tolerance Tol used to merge nearly
    ''' equal coordinates in ProjectionX, ProjectionY and the flange-width search.
    ''' </summary>
    Dim _AxisModel As AxisModel
    ''' <summary>
    ''' Model dimensions in the unit where ChangeUnit's factor is 1. The centroid offsets are
    ''' horizontal: CreatePolygon centers each flange at x = -offset next to a web centered on x =
    ''' 0, so an offset of 0.05 puts that flange's middle 0.05 left of the web axis.
    ''' </summary>
    Public TopFlangeThickness, TopFlangeWidth, TopCentroidOffset, BottomFlangeThickness, BottomFlangeWidth, BottomCentroidOffset, WebThickness, WebHeight, DesignYieldStrength As Double
    ''' <summary>
    ''' Vertical positions of the flanges' mid-thickness lines in CreatePolygon's frame, where the
    ''' web spans -WebHeight/2 to +WebHeight/2 and negative Y is the top; set at the end of the
    ''' polygon branch of LoadCrossSection.
    ''' </summary>
    Public TopFiberDistance, BottomFiberDistance As Double
    ''' <summary>
    ''' Copied from the section's Alpha by LoadCrossSection.
    ''' </summary>
    Public dblAlpha As Double

    ''' <summary>
    ''' Outer diameter of a solid circular section, taken from Hz in LoadCrossSection.
    ''' </summary>
    Public dblDgRound As Double
    ''' <summary>
    ''' Wall thickness of a circular section, derived in LoadCrossSection from Hz and aX.
    ''' </summary>
    Public dblTgRound As Double

    Private grpTextBox() As String

    Public dblCenterX As Double
    Public dblCenterY As Double

    ''' <summary>
    ''' Multiplier from stored values to the numbers shown in the text boxes (1, 100 or 1000, set by
    ''' ChangeUnit); the LostFocus handlers divide by it to get back to stored units.
    ''' </summary>
    Private dblCurrentFactor As Double = 1
    Private g As Graphics
    Private _displayBitmap As Bitmap 'off-screen bitmap
    ''' <summary>
    ''' Set True by the circular branch of LoadCrossSection and False by the polygon branch.
    ''' </summary>
    Dim CrossSectionRound As Boolean

    ''' <summary>
    ''' The section passed to LoadCrossSection, handed back through GetCrossSection.
    ''' </summary>
    Dim ThisCrossSection As AxisVMCrossSection
    ''' <summary>
    ''' True whenever the section was not reduced to the rectangle model; LoadCrossSection sets it
    ''' True first and clears it only in the branches that fill the fields.
    ''' </summary>
    Dim NotHVH As Boolean
#End Region

    Public Sub New(ByVal model As AxisModel)
        ' This call is required by the start-up code in the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _AxisModel = model
        ' The key is the base name, "_" and _AxisModel.language. GetString returns Nothing for
        ' a missing key, which leaves the text empty.
        btnCancel.Text = My.Resources.ResourceManager.GetString("Cancel_" & _AxisModel.language)
        btnOKDialog.Text = My.Resources.ResourceManager.GetString("OK_" & _AxisModel.language)
        Me.Text = My.Resources.ResourceManager.GetString("Crosssection_" & _AxisModel.language)
    End Sub
    Public ReadOnly Property GetCrossSection() As AxisVMCrossSection
        Get
            Return Me.ThisCrossSection
        End Get
    End Property

    ''' <summary>
    ''' Returns the material Fy stored by LoadCrossSection, 0 before any load.
    ''' </summary>
    Public ReadOnly Property GetFyD() As Double
        Get
            GetFyD = DesignYieldStrength
        End Get
    End Property

    ''' <summary>
    ''' Turns one AxisVM polygon into a PointF array with one vertex per edge: the start point of
    ''' each 1-based line, with Coord2 negated so Y grows downwards as on screen. This relies on
    ''' each line starting where the previous one ended, so end points add nothing; a line from
    ''' (0.1, 0.2) becomes the vertex (0.1, -0.2).
    ''' </summary>
    Private Function CreateGraphicsPolygonListF(ByVal avmCustomPolygonShape As AxisVM.AxisVMPolygon2d, ByVal intWidth As Double, ByVal intHeight As Double) As Drawing.PointF()
        Dim apaPolygonPoints(,) As Double = New Double(1, 1) {}
        Dim avm2dLine As AxisVM.AxisVMLine2d
        Dim avmPointA As AxisVM.RPoint2d
        Dim avmPointB As AxisVM.RPoint2d
        Dim ptsPoints() As PointF

        Dim i As Integer = 0
        Dim intCounter As Integer = 0

        ReDim apaPolygonPoints(avmCustomPolygonShape.LineCount - 1, 1)
        ReDim ptsPoints(avmCustomPolygonShape.LineCount - 1)

        intCounter = 0

        For i = 1 To avmCustomPolygonShape.LineCount
            avm2dLine = avmCustomPolygonShape.get_Line(i)
            avm2dLine.GetLinePoints(avmPointA, avmPointB)
            apaPolygonPoints(intCounter, 0) = avmPointA.Coord1
            apaPolygonPoints(intCounter, 1) = -avmPointA.Coord2
            intCounter = intCounter + 1
        Next i

        For intCounter = 0 To ptsPoints.Length - 1
            Dim Coord1 As Double = apaPolygonPoints(intCounter, 0)
            Dim Coord2 As Double = apaPolygonPoints(intCounter, 1)
            ptsPoints(intCounter) = New Drawing.PointF(CSng(Coord1), CSng(Coord2))
        Next
        CreateGraphicsPolygonListF = ptsPoints
    End Function

    ''' <summary>
    ''' Writes the middle of the bounding box of the first four vertices into pntCenterPoint and
    ''' returns 1; corners (0, 0), (0.2, 0), (0.2, -0.01), (0, -0.01) give (0.1, -0.005). Fewer than
    ''' four vertices raises an error, which shows the message box, closes the form and returns 0.
    ''' </summary>
    Private Function GetCenterPoint(ByRef ptsPolygon() As Drawing.PointF, ByRef pntCenterPoint As Drawing.PointF) As Integer
        On Error GoTo PROC_ERR
        pntCenterPoint.X = (Math.Min(Math.Min(ptsPolygon(0).X, ptsPolygon(1).X), Math.Min(ptsPolygon(2).X, ptsPolygon(3).X)) + Math.Max(Math.Max(ptsPolygon(0).X, ptsPolygon(1).X), Math.Max(ptsPolygon(2).X, ptsPolygon(3).X))) / 2
        pntCenterPoint.Y = (Math.Min(Math.Min(ptsPolygon(0).Y, ptsPolygon(1).Y), Math.Min(ptsPolygon(2).Y, ptsPolygon(3).Y)) + Math.Max(Math.Max(ptsPolygon(0).Y, ptsPolygon(1).Y), Math.Max(ptsPolygon(2).Y, ptsPolygon(3).Y))) / 2
' Normal completion returns here, so the error block below runs only after a jump.
PROC_EXIT:
        Return 1
PROC_ERR:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & _
            vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
        Return (0)
    End Function

    ''' <summary>
    ''' Decides whether one to three rectangles form a web with up to two flanges and returns a
    ''' code: 1 accepted, 3 for a count outside 1 to 3, 5 for a polygon without exactly four
    ''' vertices, 6 if a center failed, 2 for a lone rectangle wider than tall, 22 when two are not
    ''' one wide and one tall, 222 when three hold not exactly one tall one, 8 when that tall one is
    ''' not vertically between the others. pntCenterPoint is resized and filled with bounding-box
    ''' centers in list order.
    ''' </summary>
    Private Function CheckIfHVHShape(ByVal lstCrossSection As List(Of Drawing.PointF()), ByRef pntCenterPoint() As Drawing.PointF) As Integer
        On Error GoTo PROC_ERR
        ' Copies every vertex array into a new list, which the ordering loop below empties as it
        ' goes.
        Dim lstpolygonreal As New List(Of PointF())
        For Each polygon In lstCrossSection
            Dim pts(polygon.Length - 1) As PointF
            Dim i As Integer = 0
            For Each p In polygon
                pts(i).X = p.X
                pts(i).Y = p.Y
                i = i + 1
            Next
4001:
            lstpolygonreal.Add(pts)
        Next
        Dim lstcentralpolygonreal As New List(Of PointF())

        Dim j As Integer
        Dim firstcentralpolygon As Integer
        Dim centralposition As Integer
        Dim counterlowestcenterpoint() As Integer
        Dim counter As Integer

        ' An empty list or more than three polygons stops here with code 3, before pntCenterPoint
        ' is resized.
        If lstCrossSection.Count < 1 Or lstCrossSection.Count > 3 Then
            CheckIfHVHShape = 3
            Exit Function
        End If

        ReDim counterlowestcenterpoint(lstCrossSection.Count)
        ReDim pntCenterPoint(lstCrossSection.Count - 1)

        counter = 0
        For Each _polygon As PointF() In lstCrossSection
            ' GetCenterPoint and the GetMin/GetMax helpers read indices 0 to 3, so each polygon
            ' must be a four-vertex rectangle.
            If _polygon.Length <> 4 Then
                CheckIfHVHShape = 5
                Exit Function
            End If
4002:
            ' The center is written straight into its slot, keeping pntCenterPoint aligned with
            ' lstCrossSection's indices.
            j = GetCenterPoint(_polygon, pntCenterPoint(counter))
            counter = counter + 1
            If j <> 1 Then
                CheckIfHVHShape = 6
                Exit Function
            End If
        Next
        ' Moves the copies one at a time into lstcentralpolygonreal, each time taking the index k,
        ' below the list's current count, whose pntCenterPoint entry has the smallest Y. The For
        ' bound is evaluated once, so the loop runs once per original polygon even though RemoveAt
        ' shrinks the list. Only the size of the result and each rectangle's proportions are used
        ' below.
        For counter = 0 To lstpolygonreal.Count - 1
            Dim ymin As Double = 10 ^ 13
            For k As Integer = 0 To lstpolygonreal.Count - 1
4003:
                If ymin > pntCenterPoint(k).Y Then
4004:
                    ymin = pntCenterPoint(k).Y
                    firstcentralpolygon = k
                End If
            Next
4010:
            lstcentralpolygonreal.Add(lstpolygonreal(firstcentralpolygon))
4011:
            lstpolygonreal.RemoveAt(firstcentralpolygon)
        Next
        ' A lone rectangle passes only if it is at least as tall as wide: 0.01 wide by 0.3 tall
        ' passes, 0.3 wide by 0.01 tall returns 2.
        If lstcentralpolygonreal.Count = 1 Then
            Dim dblWidth As Double = Abs(GetMaxX(lstcentralpolygonreal(0)) - GetMinX(lstcentralpolygonreal(0)))
            Dim dblHeigh As Double = Abs(GetMaxY(lstcentralpolygonreal(0)) - GetMinY(lstcentralpolygonreal(0)))
            If dblHeigh < dblWidth Then
                CheckIfHVHShape = 2
                Exit Function
            End If
        End If
        ' Two rectangles must be one wider than tall and one not; a square counts as tall.
        If lstcentralpolygonreal.Count = 2 Then
            Dim MaxLongBack As Integer = 0
            Dim MaxLongFront As Integer = 0
            For counter = 0 To 1
                Dim dblWidth As Double = Abs(GetMaxX(lstcentralpolygonreal(counter)) - GetMinX(lstcentralpolygonreal(counter)))
                Dim dblHeigh As Double = Abs(GetMaxY(lstcentralpolygonreal(counter)) - GetMinY(lstcentralpolygonreal(counter)))
                If dblWidth > dblHeigh Then
                    MaxLongBack = MaxLongBack + 1
                Else
                    MaxLongFront = MaxLongFront + 1
                End If
            Next
            If MaxLongBack = 1 And MaxLongFront = 1 Then
            Else
                CheckIfHVHShape = 22
                Exit Function
            End If
        End If

        ' Three rectangles are read from lstCrossSection in original order: wide ones get 1 in
        ' positionlongside and their indices go into positionshortside in turn, while the last
        ' tall one's index goes to centralposition.
        If lstcentralpolygonreal.Count = 3 Then
            Dim dblWidth As Double
            Dim dblHeigh As Double
            Dim sum As Integer = 0
            Dim positionlongside(3) As Integer
            Dim positionshortside(2) As Integer
            For counter = 0 To 2
                dblWidth = Abs(GetMaxX(lstCrossSection(counter)) - GetMinX(lstCrossSection(counter)))
                dblHeigh = Abs(GetMaxY(lstCrossSection(counter)) - GetMinY(lstCrossSection(counter)))
                If dblWidth > dblHeigh Then
                    positionlongside(counter) = 1
                    positionshortside(sum) = counter
                    sum = sum + 1
                Else
                    positionlongside(counter) = 2
                    centralposition = counter
                End If
            Next
            ' Exactly one tall rectangle among three is required; any other mix returns 222.
            If positionlongside(0) = 2 And positionlongside(1) = 1 And positionlongside(2) = 1 Then
                CheckIfHVHShape = 1
            ElseIf positionlongside(0) = 1 And positionlongside(1) = 2 And positionlongside(2) = 1 Then
                CheckIfHVHShape = 1
            ElseIf positionlongside(0) = 1 And positionlongside(1) = 1 And positionlongside(2) = 2 Then
                CheckIfHVHShape = 1
            Else
                CheckIfHVHShape = 222
                Exit Function
            End If
            'Check if middle box is in the middle of the other twin boxes
            If pntCenterPoint(centralposition).Y > pntCenterPoint(positionshortside(0)).Y And pntCenterPoint(centralposition).Y < pntCenterPoint(positionshortside(1)).Y Then
                CheckIfHVHShape = 1
            ElseIf pntCenterPoint(centralposition).Y > pntCenterPoint(positionshortside(1)).Y And pntCenterPoint(centralposition).Y < pntCenterPoint(positionshortside(0)).Y Then
                CheckIfHVHShape = 1
            Else
                ' Fails with 8 unless the tall rectangle's center Y lies strictly between the two
                ' wide ones' center Ys, in either order: centers -0.2, 0 and 0.2 with the tall one
                ' at 0 pass, a tall one at -0.3 does not.
                CheckIfHVHShape = 8
                Exit Function
            End If
        End If

        ' Every path that did not exit early ends with 1, including one- and two-rectangle
        ' sections that passed their checks.
        CheckIfHVHShape = 1
PROC_EXIT:
        Exit Function
' After a runtime error the form is closed and the function returns the code last assigned, 0 if
' none was.
PROC_ERR:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & _
            vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Function

    ''' <summary>
    ''' These extremes read only indices 0 to 3, so arrays need at least four vertices.
    ''' </summary>
    Private Function GetMaxX(ByVal ptsPoints() As Drawing.PointF) As Double
        Return Math.Max(Math.Max(ptsPoints(0).X, ptsPoints(1).X), Math.Max(ptsPoints(2).X, ptsPoints(3).X))
    End Function

    Private Function GetMaxY(ByVal ptsPoints() As Drawing.PointF) As Double
        Return Math.Max(Math.Max(ptsPoints(0).Y, ptsPoints(1).Y), Math.Max(ptsPoints(2).Y, ptsPoints(3).Y))
    End Function

    Private Function GetMinX(ByVal ptsPoints() As Drawing.PointF) As Double
        Return Math.Min(Math.Min(ptsPoints(0).X, ptsPoints(1).X), Math.Min(ptsPoints(2).X, ptsPoints(3).X))
    End Function

    Private Function GetMinY(ByVal ptsPoints() As Drawing.PointF) As Double
        Return Math.Min(Math.Min(ptsPoints(0).Y, ptsPoints(1).Y), Math.Min(ptsPoints(2).Y, ptsPoints(3).Y))
    End Function

    ''' <summary>
    ''' Returns the index of the first smallest element, scanning from LBound; the strict comparison
    ''' keeps the earliest on ties. {0.2, -0.1, 0.3} gives 1.
    ''' </summary>
    Private Function ArrayMinI(ByVal arr() As Double) As Long
        Dim lngMinPos As Long
        Dim i As Long
        Dim dblMin As Double

        dblMin = arr(LBound(arr))
        lngMinPos = LBound(arr)

        For i = LBound(arr) + 1 To UBound(arr)
            If dblMin > arr(i) Then
                lngMinPos = i
                dblMin = arr(i)
            End If
        Next i

        ArrayMinI = lngMinPos
    End Function

    ''' <summary>
    ''' Index of the first largest element by the same scan; {0.2, -0.1, 0.3} gives 2.
    ''' </summary>
    Private Function ArrayMaxI(ByVal arr() As Double) As Long
        Dim lngMaxPos As Long
        Dim i As Long
        Dim dblMax As Double

        dblMax = arr(LBound(arr))
        lngMaxPos = LBound(arr)

        For i = LBound(arr) + 1 To UBound(arr)
            If dblMax < arr(i) Then
                lngMaxPos = i
                dblMax = arr(i)
            End If
        Next i

        ArrayMaxI = lngMaxPos
    End Function

    ''' <summary>
    ''' For a three-element zero-based array, returns the index that is neither the minimum's nor
    ''' the maximum's: {0.2, -0.1, 0.3} has min 1 and max 2, so the result is 0. When all three are
    ''' equal, min and max are both 0 and the result is 1.
    ''' </summary>
    Private Function ArrayMidI(ByVal arr() As Double) As Long
        If ArrayMinI(arr) = 0 Then
            If ArrayMaxI(arr) = 1 Then
                ArrayMidI = 2
            Else
                ArrayMidI = 1
            End If
        ElseIf ArrayMinI(arr) = 1 Then
            If ArrayMaxI(arr) = 0 Then
                ArrayMidI = 2
            Else
                ArrayMidI = 0
            End If
        Else
            If ArrayMaxI(arr) = 0 Then
                ArrayMidI = 1
            Else
                ArrayMidI = 0
            End If
        End If
    End Function

    ''' <summary>
    ''' Fills the model from up to three rectangles and their centers, which must share index order.
    ''' The web is the rectangle narrower than tall. A flange whose center Y is smaller, higher in
    ''' the section, becomes the top flange, the other the bottom. Each flange offset is web center
    ''' X minus flange center X, which CreatePolygon undoes by placing the flange at -offset. Flange
    ''' values left at 0 mean no such flange.
    ''' </summary>
    Private Sub GetGeometryFromPolygon(ByVal lstpolygonreal As List(Of PointF()), ByVal ptsCenterPoints() As Drawing.PointF, ByRef dblBo As Double, ByRef dblTgo As Double, ByRef Yqo As Double _
                                                               , ByRef dblBu As Double, ByRef dblTgu As Double, ByRef Yqu As Double _
                                                               , ByRef dblTss As Double, ByRef dblHss As Double)
        ' An empty list leaves every output and field untouched.
        If lstpolygonreal.Count < 1 Then
            Exit Sub
        End If
        Dim counter As Integer
        Dim firstcentralpolygon As Integer
        Dim secondcentralpolygon As Integer
        Dim thirdcentralpolygon As Integer
        Dim centralpolygon As PointF()
        Dim secondcentralpolygonreal As PointF()
        Dim thirdcentralpolygonreal As PointF()
        Dim dblwidthcentral As Double
        Dim dblheightcentral As Double
        Dim dblwidthsecond As Double
        Dim dblheightsecond As Double
        Dim dblyqsecond As Double
        Dim dblwidththird As Double
        Dim dblHeightThird As Double
        Dim dblyqthird As Double
        dblheightsecond = 0
        dblwidthsecond = 0
        dblyqsecond = 0
        dblHeightThird = 0
        dblwidththird = 0
        dblyqthird = 0

        'Get central/main box
        counter = 0
        ' When several rectangles are taller than wide the last one wins; when none is, the web
        ' index stays 0 and its width and height stay 0.
        For Each realpolygon In lstpolygonreal
            Dim dblWidth As Double = Abs(GetMaxX(realpolygon) - GetMinX(realpolygon))
            Dim dblHeigh As Double = Abs(GetMaxY(realpolygon) - GetMinY(realpolygon))
            If dblWidth < dblHeigh Then
                firstcentralpolygon = counter
                centralpolygon = realpolygon
                dblwidthcentral = Abs(GetMaxX(realpolygon) - GetMinX(realpolygon))
                dblheightcentral = Abs(GetMaxY(realpolygon) - GetMinY(realpolygon))
            End If
            counter = counter + 1
        Next
        ' With two rectangles the flange is the other index, and its vertical position against the
        ' web decides which flange it fills.
        If lstpolygonreal.Count = 2 Then
            If firstcentralpolygon = 0 Then
                secondcentralpolygon = 1
            Else
                secondcentralpolygon = 0
            End If

            If ptsCenterPoints(firstcentralpolygon).Y > ptsCenterPoints(secondcentralpolygon).Y Then
                secondcentralpolygonreal = lstpolygonreal(secondcentralpolygon)
                dblwidthsecond = Abs(GetMaxX(secondcentralpolygonreal) - GetMinX(secondcentralpolygonreal))
                dblheightsecond = Abs(GetMaxY(secondcentralpolygonreal) - GetMinY(secondcentralpolygonreal))
                ' Web center (0, 0) and flange center (0.05, -0.2) make this the top flange with
                ' offset -0.05, which CreatePolygon turns back into a flange centered at x = 0.05.
                dblyqsecond = ptsCenterPoints(firstcentralpolygon).X - ptsCenterPoints(secondcentralpolygon).X
            Else
                thirdcentralpolygonreal = lstpolygonreal(secondcentralpolygon)
                dblwidththird = Abs(GetMaxX(thirdcentralpolygonreal) - GetMinX(thirdcentralpolygonreal))
                dblHeightThird = Abs(GetMaxY(thirdcentralpolygonreal) - GetMinY(thirdcentralpolygonreal))
                dblyqthird = ptsCenterPoints(firstcentralpolygon).X - ptsCenterPoints(secondcentralpolygon).X
            End If

        ElseIf lstpolygonreal.Count = 3 Then
            ' With three, the smallest center Y marks the top flange and the largest the bottom
            ' one; the web stays the one picked by proportion above.
            Dim arr(ptsCenterPoints.Length - 1) As Double
            counter = 0
            For Each p In ptsCenterPoints
                arr(counter) = p.Y
                counter = counter + 1
            Next
            secondcentralpolygon = CInt(ArrayMinI(arr))
            thirdcentralpolygon = CInt(ArrayMaxI(arr))
            secondcentralpolygonreal = lstpolygonreal(secondcentralpolygon)
            dblwidthsecond = Abs(GetMaxX(secondcentralpolygonreal) - GetMinX(secondcentralpolygonreal))
            dblheightsecond = Abs(GetMaxY(secondcentralpolygonreal) - GetMinY(secondcentralpolygonreal))
            dblyqsecond = ptsCenterPoints(firstcentralpolygon).X - ptsCenterPoints(secondcentralpolygon).X

            thirdcentralpolygonreal = lstpolygonreal(thirdcentralpolygon)
            dblwidththird = Abs(GetMaxX(thirdcentralpolygonreal) - GetMinX(thirdcentralpolygonreal))
            dblHeightThird = Abs(GetMaxY(thirdcentralpolygonreal) - GetMinY(thirdcentralpolygonreal))
            dblyqthird = ptsCenterPoints(firstcentralpolygon).X - ptsCenterPoints(thirdcentralpolygon).X
        End If
        ' Single-rectangle input reaches here with every flange local still 0.
        dblBo = dblwidthsecond
        dblTgo = dblheightsecond
        TopCentroidOffset = dblyqsecond
        dblBu = dblwidththird
        dblTgu = dblHeightThird
        BottomCentroidOffset = dblyqthird
        dblTss = dblwidthcentral
        dblHss = dblheightcentral
    End Sub

    ''' <summary>
    ''' Collects the distinct X coordinates in vertex order, treating values closer than
    ''' _AxisModel.Tol as one; with Tol 0.0001, X values 0, 0.1, 0.10001 and 0.2 give {0, 0.1, 0.2}.
    ''' The list is unsorted, so callers sort it.
    ''' </summary>
    Private Function ProjectionX(ByRef ptsPoints() As Drawing.PointF) As List(Of Double)
        Dim lstPoints As New List(Of Double)
        For Each p As PointF In ptsPoints
            Dim d As Double = p.X
            Dim projectionequal As Boolean = False
            For Each dd As Double In lstPoints
                If Math.Abs(d - dd) < _AxisModel.Tol Then
                    projectionequal = True
                    Exit For
                End If
            Next
            If projectionequal = False Then
                lstPoints.Add(d)
            End If
        Next
        Return lstPoints
    End Function

    ''' <summary>
    ''' Same as ProjectionX, for the Y coordinates.
    ''' </summary>
    Private Function ProjectionY(ByRef ptsPoints() As Drawing.PointF) As List(Of Double)
        Dim lstPoints As New List(Of Double)
        For Each p As PointF In ptsPoints
            Dim d As Double = p.Y
            Dim projectionequal As Boolean = False
            For Each dd As Double In lstPoints
                If Math.Abs(d - dd) < _AxisModel.Tol Then
                    projectionequal = True
                    Exit For
                End If
            Next
            If projectionequal = False Then
                lstPoints.Add(d)
            End If
        Next
        Return lstPoints
    End Function

    ''' <summary>
    ''' LoadCrossSection overwrites this flag on its next call.
    ''' </summary>
    Public Sub SetNotHVH()
        NotHVH = True
    End Sub
    Public Function IsNotHVH() As Boolean
        Return NotHVH
    End Function
    ''' <summary>
    ''' Fills the model and returns False only when a custom or hollow-rectangle section fails
    ''' CheckIfHVHShape; that path jumps past every assignment, so the fields keep their previous
    ''' values. All other paths return True, so callers must also check IsNotHVH: it stays True for
    ''' an empty polygon list, a hollow circle and any shape outside the branches below, where the
    ''' flange and web fields are left unchanged.
    ''' </summary>
    Public Function LoadCrossSection(ByVal avmCrossSection As AxisVM.AxisVMCrossSection, ByVal material As AxisVM.AxisVMMaterial) As Boolean
        Dim avmPolygonList As AxisVM.AxisVMPolygon2dList
        Dim apaPolygon() As PointF
        Dim lstpolygon As New List(Of Point())
        Dim lstcrosssectionreal As New List(Of PointF())
        Dim ptsCenterPoints() As PointF = New PointF() {}
        NotHVH = True
        ThisCrossSection = avmCrossSection
        dblAlpha = ThisCrossSection.Alpha
        avmPolygonList = avmCrossSection.ShapePolygonList
        ' Circles skip this branch even when they have polygons and take the circular branch
        ' below.
        If avmPolygonList.Count > 0 And avmCrossSection.CrossSectionShape <> ECrossSectionShape.cssCircle And avmCrossSection.CrossSectionShape <> ECrossSectionShape.cssCircleHollow Then
            For i As Integer = 1 To avmPolygonList.Count
                ' Each 1-based AxisVM polygon becomes a vertex array with Y negated, in list
                ' order, which ptsCenterPoints later matches.
                apaPolygon = CreateGraphicsPolygonListF(avmPolygonList(i), avmCrossSection.Hy, avmCrossSection.Hz)
                lstcrosssectionreal.Add(apaPolygon)
            Next

            ' Only custom and hollow-rectangle sections are screened; this call fills
            ' ptsCenterPoints, which otherwise stays an empty array.
            If avmCrossSection.CrossSectionShape = ECrossSectionShape.cssCustom Or avmCrossSection.CrossSectionShape = ECrossSectionShape.cssRectangleHollow Then
                Dim PolygonType As Integer = CheckIfHVHShape(lstcrosssectionreal, ptsCenterPoints)
                If PolygonType = 1 Then
                    LoadCrossSection = True
                Else
                    LoadCrossSection = False
                    NotHVH = True
                    GoTo SkipNotHVH
                End If
            End If
            ' A custom section that passed the check is read rectangle by rectangle.
            If avmCrossSection.CrossSectionShape = ECrossSectionShape.cssCustom Then
                NotHVH = False
                GetGeometryFromPolygon(lstcrosssectionreal, ptsCenterPoints, TopFlangeWidth, TopFlangeThickness, TopCentroidOffset, BottomFlangeWidth, BottomFlangeThickness, BottomCentroidOffset, WebThickness, WebHeight)
            Else

                ' For these catalog shapes several polygons are read the same way. A single
                ' outline is measured from its distinct vertex coordinates, then for U, L, T and Z
                ' replaced by the section's own dimensions.
                If avmCrossSection.CrossSectionShape = ECrossSectionShape.cssRectangleHollow Or avmCrossSection.CrossSectionShape = ECrossSectionShape.cssU Or avmCrossSection.CrossSectionShape = ECrossSectionShape.cssI _
                        Or avmCrossSection.CrossSectionShape = ECrossSectionShape.cssL Or avmCrossSection.CrossSectionShape = ECrossSectionShape.cssT Or avmCrossSection.CrossSectionShape = ECrossSectionShape.cssZ Then
                    NotHVH = False
                    If lstcrosssectionreal.Count > 1 Then
                        GetGeometryFromPolygon(lstcrosssectionreal, ptsCenterPoints, TopFlangeWidth, TopFlangeThickness, TopCentroidOffset, BottomFlangeWidth, BottomFlangeThickness, BottomCentroidOffset, WebThickness, WebHeight)
                    Else
                        Dim lstYprojection As New List(Of Double)
                        lstYprojection = ProjectionY(lstcrosssectionreal(0))
                        lstYprojection.Sort()
                        Dim lstXprojection As New List(Of Double)
                        lstXprojection = ProjectionX(lstcrosssectionreal(0))
                        lstXprojection.Sort()
                        TopCentroidOffset = 0
                        BottomCentroidOffset = 0
                        Dim dblTotalHeight As Double = Abs(lstYprojection(0) - lstYprojection(lstYprojection.Count - 1))
                        TopFlangeThickness = Abs(lstYprojection(1) - lstYprojection(0))
                        BottomFlangeThickness = Abs(lstYprojection(lstYprojection.Count - 1) - lstYprojection(lstYprojection.Count - 2))
                        WebHeight = dblTotalHeight - TopFlangeThickness - BottomFlangeThickness

                        ' The web thickness is the gap between the two middle X levels: levels
                        ' -0.1, -0.005, 0.005, 0.1 give indices 1 and 2 and a thickness of 0.01.
                        WebThickness = Abs(lstXprojection(CInt(lstXprojection.Count / 2 - 1)) - lstXprojection(CInt(lstXprojection.Count / 2)))


                        ' The first two vertices on the largest Y level, the bottom edge, give the
                        ' bottom flange width.
                        Dim xup(1) As Double
                        Dim counter As Integer = 0
                        For Each p As PointF In lstcrosssectionreal(0)
                            If Math.Abs(p.Y - lstYprojection(lstYprojection.Count - 1)) < _AxisModel.Tol Then
                                xup(counter) = p.X
                                counter = counter + 1
                                If counter = 2 Then
                                    Exit For
                                End If
                            End If
                        Next
                        BottomFlangeWidth = Abs(xup(1) - xup(0))

                        ' The first two vertices on the smallest Y level, the top edge, give the
                        ' top flange width.
                        Dim xdown(1) As Double
                        counter = 0
                        For Each p As PointF In lstcrosssectionreal(0)
                            If Math.Abs(p.Y - lstYprojection(0)) < _AxisModel.Tol Then
                                xdown(counter) = p.X
                                counter = counter + 1
                                If counter = 2 Then
                                    Exit For
                                End If
                            End If
                        Next
                        TopFlangeWidth = Abs(xdown(1) - xdown(0))

                        ' A U section gets two equal flanges of width B and thickness Tf, both
                        ' offset by B/2, and a web of H minus both flanges.
                        If avmCrossSection.CrossSectionShape = ECrossSectionShape.cssU Then
                            TopFlangeThickness = avmCrossSection.Tf
                            BottomFlangeThickness = avmCrossSection.Tf
                            WebThickness = avmCrossSection.Tw
                            BottomFlangeWidth = avmCrossSection.B
                            TopFlangeWidth = avmCrossSection.B
                            WebHeight = avmCrossSection.H - 2 * avmCrossSection.Tf

                            TopCentroidOffset = avmCrossSection.B / 2
                            BottomCentroidOffset = TopCentroidOffset
                        End If

                        ' An L section keeps only a bottom flange, offset by half its width, under
                        ' a web of H minus Tf.
                        If avmCrossSection.CrossSectionShape = ECrossSectionShape.cssL Then
                            TopFlangeThickness = 0
                            TopFlangeWidth = 0
                            TopCentroidOffset = 0

                            BottomFlangeThickness = avmCrossSection.Tf
                            WebThickness = avmCrossSection.Tw
                            BottomFlangeWidth = avmCrossSection.B
                            WebHeight = avmCrossSection.H - BottomFlangeThickness
                            BottomCentroidOffset = avmCrossSection.B / 2
                        End If

                        ' A T section keeps only a centered top flange above a web of H minus Tf.
                        If avmCrossSection.CrossSectionShape = ECrossSectionShape.cssT Then
                            TopFlangeThickness = avmCrossSection.Tf
                            BottomFlangeThickness = 0
                            WebThickness = avmCrossSection.Tw
                            BottomFlangeWidth = 0
                            TopFlangeWidth = avmCrossSection.B
                            WebHeight = avmCrossSection.H - avmCrossSection.Tf

                            TopCentroidOffset = 0
                            BottomCentroidOffset = 0
                        End If

                        ' A Z section gets flanges of B/2 plus half the web thickness, offset to
                        ' opposite sides: B 0.2 and Tw 0.01 give widths 0.105 and offsets 0.0525
                        ' and -0.0525.
                        If avmCrossSection.CrossSectionShape = ECrossSectionShape.cssZ Then
                            TopFlangeThickness = avmCrossSection.Tf
                            BottomFlangeThickness = avmCrossSection.Tf
                            WebThickness = avmCrossSection.Tw
                            BottomFlangeWidth = avmCrossSection.B / 2 + 0.5 * avmCrossSection.Tw
                            TopFlangeWidth = avmCrossSection.B / 2 + 0.5 * avmCrossSection.Tw
                            WebHeight = avmCrossSection.H - 2 * avmCrossSection.Tf

                            TopCentroidOffset = 0.5 * TopFlangeWidth
                            BottomCentroidOffset = -0.5 * BottomFlangeWidth
                        End If

                    End If
                End If
            End If

            ' Computed after all overrides: web height 0.4 and a top flange 0.02 thick give
            ' TopFiberDistance -0.21, the middle of that flange in CreatePolygon's frame.
            TopFiberDistance = -(WebHeight + TopFlangeThickness) / 2
            BottomFiberDistance = (WebHeight + BottomFlangeThickness) / 2

            ' Stored for GetFyD.
            DesignYieldStrength = material.Fy
            CrossSectionRound = False

        ElseIf avmCrossSection.CrossSectionShape = ECrossSectionShape.cssCircle Then
            NotHVH = False
            ' For a circle, Hz is used as the outer diameter.
            dblDgRound = avmCrossSection.Hz
            CrossSectionRound = True
            If avmCrossSection.CrossSectionShape = ECrossSectionShape.cssCircle Then
                Dim dblTgRound As Double = 0
                ' Solves aX = pi(R² - r²) for the inner radius r with R = Hz/2 and keeps R - r; Hz
                ' 0.2 with aX = pi·0.01 gives r = 0 and a thickness of 0.1. The local shadows the
                ' field of the same name, so Me. is needed to store the result.
                dblTgRound = avmCrossSection.Hz / 2 - Sqrt(avmCrossSection.Hz * avmCrossSection.Hz / 4 - avmCrossSection.aX / PI)
                Me.dblTgRound = dblTgRound
            End If
        End If
        ' Reached by every path except the failed check, which sets False and jumps to the label
        ' below.
        LoadCrossSection = True
SkipNotHVH:
    End Function
    ''' <summary>
    ''' Runs when the form loads: copies the eight fields into the text boxes in stored units, then
    ''' draws the model. If ScalePolygon finds no finite scale, as when every dimension is 0, it
    ''' returns before any bitmap is made and the picture box stays empty. The Boolean result is
    ''' discarded when this runs as an event handler.
    ''' </summary>
    Private Function crosssection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) As Boolean Handles Me.Load
        tbxTgo.Clear()
        tbxTgo.AppendText(TopFlangeThickness)
        tbxBo.Clear()
        tbxBo.AppendText(TopFlangeWidth)
        tbxYqo.Clear()
        tbxYqo.AppendText(TopCentroidOffset)
        tbxTgu.Clear()
        tbxTgu.AppendText(BottomFlangeThickness)
        tbxBu.Clear()
        tbxBu.AppendText(BottomFlangeWidth)
        tbxYqu.Clear()
        tbxYqu.AppendText(BottomCentroidOffset)
        tbxTss.Clear()
        tbxTss.AppendText(WebThickness)
        tbxHss.Clear()
        tbxHss.AppendText(WebHeight)

        ' Half the picture box size; the drawing itself is positioned by ScalePolygon, not by
        ' these.
        dblCenterX = picCrossSectionDialog.Width / 2
        dblCenterY = picCrossSectionDialog.Height / 2

        Dim ptsCenter() As PointF = Nothing
        Dim ptsTop() As PointF = Nothing
        Dim ptsBottom() As PointF = Nothing

        Dim ptsCenterI() As Point = Nothing
        Dim ptsTopI() As Point = Nothing
        Dim ptsBottomI() As Point = Nothing

        ' Arguments bind by position to CreatePolygon's center, top, bottom order, so ptsTop
        ' receives the web and ptsCenter the top flange; the same positions go to ScalePolygon and
        ' all three are drawn alike, so the picture matches.
        CreatePolygon(ptsTop, ptsCenter, ptsBottom)

        If Not ScalePolygon(ptsTop, ptsCenter, ptsBottom, ptsTopI, ptsCenterI, ptsBottomI, Me.picCrossSectionDialog) Then
            crosssection_Load = False
            Exit Function
        End If

        Me.picCrossSectionDialog.WaitOnLoad = False
        ' The text boxes were just filled in stored units, so the factor returns to 1 to match
        ' them.
        dblCurrentFactor = 1

        _displayBitmap = New Bitmap(picCrossSectionDialog.Width, picCrossSectionDialog.Height, PixelFormat.Format32bppArgb)
        ' Draws onto an off-screen bitmap that then becomes the picture box image, so the outline
        ' persists across repaints.
        Using g As Graphics = Graphics.FromImage(_displayBitmap)
            DrawCrossSection(ptsBottomI, g)
            DrawCrossSection(ptsTopI, g)
            DrawCrossSection(ptsCenterI, g)
        End Using
        picCrossSectionDialog.Image = _displayBitmap

        ' Names of the eight editable text boxes.
        ReDim grpTextBox(7)
        grpTextBox(0) = "tbxBo"
        grpTextBox(1) = "tbxBu"
        grpTextBox(2) = "tbxHss"
        grpTextBox(3) = "tbxTgo"
        grpTextBox(4) = "tbxTgu"
        grpTextBox(5) = "tbxTss"
        grpTextBox(6) = "tbxYqo"
        grpTextBox(7) = "tbxYqu"

        crosssection_Load = True
    End Function

    ''' <summary>
    ''' Draws only the closed outline of one rectangle, in black.
    ''' </summary>
    Public Sub DrawCrossSection(ByVal ptsCrossSection() As System.Drawing.Point, ByVal g As Graphics)
        g.DrawPolygon(Pens.Black, ptsCrossSection)
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes a modally shown form and reports OK to the caller.
    ''' </summary>
    Private Sub btnOKDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOKDialog.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Maps the three rectangles to pixel Points so the larger of overall flange width and overall
    ''' height fills 80% of the box, leaving 10% margins. X and Y use separate factors from the box
    ''' width and height over the same extent, so a non-square box stretches the drawing. Returns
    ''' False when the extent is 0 and the factors become infinite.
    ''' </summary>
    Public Function ScalePolygon(ByRef ptsCenterPolygon() As Drawing.PointF, ByRef ptsTopPolygon() As Drawing.PointF, ByRef ptsBottomPolygon() As Drawing.PointF, _
                                        ByRef ptsCenterPolygonI() As Drawing.Point, ByRef ptsTopPolygonI() As Drawing.Point, ByRef ptsBottomPolygonI() As Drawing.Point, _
                                        ByVal picBox As PictureBox) As Boolean
        ReDim ptsBottomPolygonI(3)
        ReDim ptsCenterPolygonI(3)
        ReDim ptsTopPolygonI(3)
        ' The horizontal extent is the farthest flange reach left of the web axis plus the
        ' farthest reach right, each flange spanning -offset ± width/2; the web width is not
        ' counted.
        Dim factorWidth As Double = 0.8 * picBox.Width / Max(Max(BottomFlangeWidth / 2 + BottomCentroidOffset, TopFlangeWidth / 2 + TopCentroidOffset) + Max(BottomFlangeWidth / 2 - BottomCentroidOffset, TopFlangeWidth / 2 - TopCentroidOffset), WebHeight + TopFlangeThickness + BottomFlangeThickness)
        Dim factorHeight As Double = 0.8 * picBox.Height / Max(Max(BottomFlangeWidth / 2 + BottomCentroidOffset, TopFlangeWidth / 2 + TopCentroidOffset) + Max(BottomFlangeWidth / 2 - BottomCentroidOffset, TopFlangeWidth / 2 - TopCentroidOffset), WebHeight + TopFlangeThickness + BottomFlangeThickness)

        If Double.IsInfinity(factorHeight + factorWidth) Then
            ScalePolygon = False
            Exit Function
        End If

        For i As Integer = 0 To 3 Step 1
            ' Shifting by the margin plus the largest left reach puts the leftmost flange edge at
            ' 10% of the width: a flange 0.2 wide with no offset in a 200-pixel box, extent 0.44,
            ' scales by about 363.6, and its left edge -0.1 maps to 20.
            ptsBottomPolygonI(i).X = CInt(ptsBottomPolygon(i).X * factorWidth + picBox.Width * (0.1) + Max(BottomFlangeWidth / 2 + BottomCentroidOffset, TopFlangeWidth / 2 + TopCentroidOffset) * factorWidth)
            ' The shift by half the web height plus the top flange thickness moves the top edge to
            ' 10% of the height: -0.22 × 363.6 + 20 + 0.22 × 363.6 = 20.
            ptsBottomPolygonI(i).Y = CInt(ptsBottomPolygon(i).Y * factorHeight + picBox.Height * (0.1) + (WebHeight / 2 + TopFlangeThickness) * factorHeight)

            ptsCenterPolygonI(i).X = CInt(ptsCenterPolygon(i).X * factorWidth + picBox.Width * (0.1) + Max(BottomFlangeWidth / 2 + BottomCentroidOffset, TopFlangeWidth / 2 + TopCentroidOffset) * factorWidth)
            ptsCenterPolygonI(i).Y = CInt(ptsCenterPolygon(i).Y * factorHeight + picBox.Height * (0.1) + (WebHeight / 2 + TopFlangeThickness) * factorHeight)

            ptsTopPolygonI(i).X = CInt(ptsTopPolygon(i).X * factorWidth + picBox.Width * (0.1) + Max(BottomFlangeWidth / 2 + BottomCentroidOffset, TopFlangeWidth / 2 + TopCentroidOffset) * factorWidth)
            ptsTopPolygonI(i).Y = CInt(ptsTopPolygon(i).Y * factorHeight + picBox.Height * (0.1) + (WebHeight / 2 + TopFlangeThickness) * factorHeight)
        Next i

        ScalePolygon = True

    End Function

    ''' <summary>
    ''' Builds the rectangles in model units: the web centered on the origin, the top flange resting
    ''' on its upper edge (more negative Y), the bottom flange under its lower edge, each flange
    ''' centered at x = -offset. Vertices run upper-left, upper-right, lower-right, lower-left on
    ''' screen for all three.
    ''' </summary>
    Public Sub CreatePolygon(ByRef ptsCenterPolygon() As Drawing.PointF, ByRef ptsTopPolygon() As Drawing.PointF, ByRef ptsBottomPolygon() As Drawing.PointF)
        ReDim ptsCenterPolygon(3)
        ' A web 0.01 by 0.4 gets corners at x ±0.005 and y ±0.2.
        ptsCenterPolygon(0) = New PointF(CSng(-WebThickness / 2), CSng(-WebHeight / 2))
        ptsCenterPolygon(1) = New PointF(CSng(WebThickness / 2), CSng(-WebHeight / 2))
        ptsCenterPolygon(2) = New PointF(CSng(WebThickness / 2), CSng(WebHeight / 2))
        ptsCenterPolygon(3) = New PointF(CSng(-WebThickness / 2), CSng(WebHeight / 2))

        ReDim ptsTopPolygon(3)
        ptsTopPolygon(0) = New PointF(CSng(-TopCentroidOffset - TopFlangeWidth / 2), CSng(ptsCenterPolygon(0).Y - TopFlangeThickness))
        ptsTopPolygon(1) = New PointF(CSng(-TopCentroidOffset + TopFlangeWidth / 2), CSng(ptsCenterPolygon(0).Y - TopFlangeThickness))
        ptsTopPolygon(2) = New PointF(CSng(-TopCentroidOffset + TopFlangeWidth / 2), ptsCenterPolygon(0).Y)
        ptsTopPolygon(3) = New PointF(CSng(-TopCentroidOffset - TopFlangeWidth / 2), ptsCenterPolygon(0).Y)

        ReDim ptsBottomPolygon(3)
        ptsBottomPolygon(0) = New PointF(CSng(-BottomCentroidOffset - BottomFlangeWidth / 2), ptsCenterPolygon(2).Y)
        ptsBottomPolygon(1) = New PointF(CSng(-BottomCentroidOffset + BottomFlangeWidth / 2), ptsCenterPolygon(2).Y)
        ptsBottomPolygon(2) = New PointF(CSng(-BottomCentroidOffset + BottomFlangeWidth / 2), CSng(ptsCenterPolygon(2).Y + BottomFlangeThickness))
        ptsBottomPolygon(3) = New PointF(CSng(-BottomCentroidOffset - BottomFlangeWidth / 2), CSng(ptsCenterPolygon(2).Y + BottomFlangeThickness))

    End Sub

    ''' <summary>
    ''' Rebuilds and redraws the model from the current fields into a new bitmap after a field
    ''' changes.
    ''' </summary>
    Private Sub RefreshProcedure()
        Dim ptsTop() As PointF = Nothing
        Dim ptsCenter() As PointF = Nothing
        Dim ptsBottom() As PointF = Nothing
        Dim ptsTopIn() As Point = Nothing
        Dim ptsCenterIn() As Point = Nothing
        Dim ptsBottomIn() As Point = Nothing

        CreatePolygon(ptsCenter, ptsTop, ptsBottom)
        ScalePolygon(ptsCenter, ptsTop, ptsBottom, ptsCenterIn, ptsTopIn, ptsBottomIn, Me.picCrossSectionDialog)

        _displayBitmap = New Bitmap(picCrossSectionDialog.Width, picCrossSectionDialog.Height, PixelFormat.Format32bppArgb)
        Using g As Graphics = Graphics.FromImage(_displayBitmap)
            DrawCrossSection(ptsBottomIn, g)
            DrawCrossSection(ptsCenterIn, g)
            DrawCrossSection(ptsTopIn, g)
        End Using
        ' Frees the previous bitmap before replacing it. Image is set only at the end of
        ' crosssection_Load, which a section of zeros leaves before.
        If picCrossSectionDialog.Image IsNot Nothing Then picCrossSectionDialog.Image.Dispose()
        picCrossSectionDialog.Image = _displayBitmap
    End Sub

    ''' <summary>
    ''' Blank or non-numeric text becomes 0 so that CDbl gets a number, and the shown value is
    ''' divided by the unit factor: 200 with millimetres selected stores 0.2. LostFocus fires even
    ''' without an edit, so a value rounded for display by ChangeUnit is stored back rounded; the
    ''' other seven handlers follow the same steps.
    ''' </summary>
    Private Sub tbxBo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbxBo.LostFocus
        If String.IsNullOrEmpty(tbxBo.Text) Or String.IsNullOrWhiteSpace(tbxBo.Text) Or Not IsNumeric(tbxBo.Text) Then
            tbxBo.Text = 0
        End If
        TopFlangeWidth = CDbl(tbxBo.Text) / dblCurrentFactor
        RefreshProcedure()
    End Sub
    Private Sub tbxBu_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbxBu.LostFocus
        If String.IsNullOrEmpty(tbxBu.Text) Or String.IsNullOrWhiteSpace(tbxBu.Text) Or Not IsNumeric(tbxBu.Text) Then
            tbxBu.Text = 0
        End If
        BottomFlangeWidth = CDbl(tbxBu.Text) / dblCurrentFactor
        RefreshProcedure()
    End Sub
    Private Sub tbxHss_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbxHss.LostFocus
        If String.IsNullOrEmpty(tbxHss.Text) Or String.IsNullOrWhiteSpace(tbxHss.Text) Or Not IsNumeric(tbxHss.Text) Then
            tbxHss.Text = 0
        End If
        WebHeight = CDbl(tbxHss.Text) / dblCurrentFactor
        RefreshProcedure()
    End Sub
    Private Sub tbxTgo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbxTgo.LostFocus
        If String.IsNullOrEmpty(tbxTgo.Text) Or String.IsNullOrWhiteSpace(tbxTgo.Text) Or Not IsNumeric(tbxTgo.Text) Then
            tbxTgo.Text = 0
        End If
        TopFlangeThickness = CDbl(tbxTgo.Text) / dblCurrentFactor
        RefreshProcedure()
    End Sub
    Private Sub tbxTgu_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbxTgu.LostFocus
        If String.IsNullOrEmpty(tbxTgu.Text) Or String.IsNullOrWhiteSpace(tbxTgu.Text) Or Not IsNumeric(tbxTgu.Text) Then
            tbxTgu.Text = 0
        End If
        BottomFlangeThickness = CDbl(tbxTgu.Text) / dblCurrentFactor
        RefreshProcedure()
    End Sub

    Private Sub tbxTss_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbxTss.LostFocus
        If String.IsNullOrEmpty(tbxTss.Text) Or String.IsNullOrWhiteSpace(tbxTss.Text) Or Not IsNumeric(tbxTss.Text) Then
            tbxTss.Text = 0
        End If
        WebThickness = CDbl(tbxTss.Text) / dblCurrentFactor
        RefreshProcedure()
    End Sub
    Private Sub tbxYqo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbxYqo.LostFocus
        If String.IsNullOrEmpty(tbxYqo.Text) Or String.IsNullOrWhiteSpace(tbxYqo.Text) Or Not IsNumeric(tbxYqo.Text) Then
            tbxYqo.Text = 0
        End If
        TopCentroidOffset = CDbl(tbxYqo.Text) / dblCurrentFactor
        RefreshProcedure()
    End Sub
    Private Sub tbxYqu_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbxYqu.LostFocus
        If String.IsNullOrEmpty(tbxYqu.Text) Or String.IsNullOrWhiteSpace(tbxYqu.Text) Or Not IsNumeric(tbxYqu.Text) Then
            tbxYqu.Text = 0
        End If
        BottomCentroidOffset = CDbl(tbxYqu.Text) / dblCurrentFactor
        RefreshProcedure()
    End Sub

    ''' <summary>
    ''' Returns the height and width of the bounding box of all polygons, using both end points of
    ''' every line in AxisVM's own coordinates; only differences are kept, so the sign of Coord2
    ''' does not matter. With an empty list the ±1E+100 starting values survive and both results are
    ''' 2E+100.
    ''' </summary>
    Public Sub GetDimensions(ByVal avmPolygonList As AxisVMPolygon2dList, ByRef dblHeight As Double, ByRef dblWidth As Double)
        Dim avmPolygonCurrent As AxisVMPolygon2d
        Dim avmLineCurrent As AxisVMLine2d
        Dim dblMaxX As Double = -1.0E+100
        Dim dblMinX As Double = +1.0E+100
        Dim dblMaxY As Double = -1.0E+100
        Dim dblMinY As Double = +1.0E+100
        Dim avmPointA As RPoint2d
        Dim avmPointB As RPoint2d

        For PolygonCounter As Long = 1 To avmPolygonList.Count
            avmPolygonCurrent = avmPolygonList(CInt(PolygonCounter))

            For lineCounter As Long = 1 To avmPolygonCurrent.LineCount
                avmLineCurrent = avmPolygonCurrent.get_Line(CInt(lineCounter))
                avmLineCurrent.GetLinePoints(avmPointA, avmPointB)

                If dblMinY > avmPointA.Coord2 Then
                    dblMinY = avmPointA.Coord2
                End If
                If dblMaxY < avmPointA.Coord2 Then
                    dblMaxY = avmPointA.Coord2
                End If
                If dblMinY > avmPointB.Coord2 Then
                    dblMinY = avmPointB.Coord2
                End If
                If dblMaxY < avmPointB.Coord2 Then
                    dblMaxY = avmPointB.Coord2
                End If
                If dblMinX > avmPointA.Coord1 Then
                    dblMinX = avmPointA.Coord1
                End If
                If dblMaxX < avmPointA.Coord1 Then
                    dblMaxX = avmPointA.Coord1
                End If
                If dblMinX > avmPointB.Coord1 Then
                    dblMinX = avmPointB.Coord1
                End If
                If dblMaxX < avmPointB.Coord1 Then
                    dblMaxX = avmPointB.Coord1
                End If

            Next lineCounter
        Next PolygonCounter

        dblHeight = Abs(dblMaxY - dblMinY)
        dblWidth = Abs(dblMaxX - dblMinX)

    End Sub

    ''' <summary>
    ''' Sets the Cancel result, which closes a modally shown form; the fields keep any edits the
    ''' LostFocus handlers already stored.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Switching radio buttons raises CheckedChanged on both the old and the new one, so ChangeUnit
    ''' runs twice; it reads only the current state, so the second run writes the same text.
    ''' </summary>
    Private Sub rbtMeasureM_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtMeasureM.CheckedChanged
        ChangeUnit()
    End Sub
    Private Sub rbtMeasureCM_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtMeasureCM.CheckedChanged
        ChangeUnit()
    End Sub
    Private Sub rbtMeasureMM_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtMeasureMM.CheckedChanged
        ChangeUnit()
    End Sub

    ''' <summary>
    ''' Recomputes the unit factor from the radio buttons, 1 when neither mm nor cm is checked, and
    ''' rewrites every text box from the stored fields rounded to four decimals, so 0.2 shows as 200
    ''' in mm and 20 in cm. The fields themselves are not changed here.
    ''' </summary>
    Private Sub ChangeUnit()
        Dim dblFactor As Double = 1
        If rbtMeasureMM.Checked = True Then
            dblFactor = 10 ^ 3
        ElseIf rbtMeasureCM.Checked = True Then
            dblFactor = 10 ^ 2
        Else
            dblFactor = 1
        End If
        dblCurrentFactor = dblFactor

        tbxBo.Text = Math.Round(TopFlangeWidth * dblFactor, 4)
        tbxBu.Text = Math.Round(BottomFlangeWidth * dblFactor, 4)
        tbxHss.Text = Math.Round(WebHeight * dblFactor, 4)
        tbxTgo.Text = Math.Round(TopFlangeThickness * dblFactor, 4)
        tbxTgu.Text = Math.Round(BottomFlangeThickness * dblFactor, 4)
        tbxTss.Text = Math.Round(WebThickness * dblFactor, 4)
        tbxYqo.Text = Math.Round(TopCentroidOffset * dblFactor, 4)
        tbxYqu.Text = Math.Round(BottomCentroidOffset * dblFactor, 4)

    End Sub
End Class
