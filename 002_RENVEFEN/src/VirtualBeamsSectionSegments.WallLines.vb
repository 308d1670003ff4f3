' Handles the section form's radio-button pairs, the end of its background work, and the geometry
' queries that pick wall lines out of an AxisVM model. The finders take an array of line indices,
' read each line's start and end node through AxisLines and AxisNodes, and compare coordinates
' within dblTol. FindLowestLines keeps the level lines at the lowest elevation and FindWidthLines
' keeps the vertical lines. Both return the kept indices and write the two outermost points into
' the ByRef array, while GetHeight gives the vertical span of a line set. Each routine traps
' errors with On Error, shows them in a message box and makes the AxisVM window visible again.
Imports System.ComponentModel
Imports AxisVM

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42353
Partial Public Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tolerance for treating two coordinates as equal; every coordinate comparison in the finders
    ''' uses it instead of exact equality.
    ''' </summary>
    Private Const dblTol As Double = 0.001

    Public WithEvents pbProgress As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Each radio-button pair below is kept mutually exclusive by hand: the clicked button is
    ''' checked and its partner cleared.
    ''' </summary>
    Private Sub rbnTypeParallel_Click(sender As Object, e As EventArgs) Handles rbnTypeParallel.Click
        rbnTypeHorizontal.Checked = False
        rbnTypeParallel.Checked = True
    End Sub

    Private Sub rbnLocationLowest_Click(sender As Object, e As EventArgs) Handles rbnLocationLowest.Click
        rbnLocationLowest.Checked = True
        rbnLocationWidth.Checked = False
    End Sub

    Private Sub rbnLocationWidth_Click(sender As Object, e As EventArgs) Handles rbnLocationWidth.Click
        rbnLocationLowest.Checked = False
        rbnLocationWidth.Checked = True
    End Sub

    Private Sub rbnPercentage_Click(sender As Object, e As EventArgs) Handles rbnPercentage.Click
        rbnPercentage.Checked = True
        rbnCMeters.Checked = False
    End Sub

    Private Sub rbnCMeters_Click(sender As Object, e As EventArgs) Handles rbnCMeters.Click
        rbnPercentage.Checked = False
        rbnCMeters.Checked = True
    End Sub

    Private Sub rbtName_Click(sender As Object, e As EventArgs) Handles rbtName.Click
        rbtName.Checked = True
        rbtID.Checked = False
    End Sub

    Private Sub rbtID_Click(sender As Object, e As EventArgs) Handles rbtID.Click
        rbtName.Checked = False
        rbtID.Checked = True
    End Sub

    ''' <summary>
    ''' Runs when the background work ends, whether it was cancelled, failed or finished: it
    ''' restores the form and the AxisVM window first, then reports the outcome, then clears the
    ''' model selection.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)
        On Error GoTo ErrH
        countBW += 1
300:    BtnSet.Text = My.Resources.ResourceManager.GetString("SetSection" & ResourceEnding)
301:    booRunningSection = False
302:    BtnSet.Visible = True
303:    pbProgress.Visible = False
304:    fAxApp.Visible = ELongBoolean.lbTrue
305:    BtnSet.Visible = True
306:    lblTime.Visible = False

307:    If e.Cancelled Then

308:        msg = My.Resources.ResourceManager.GetString("msgboxcancel" & ResourceEnding)
309:        MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
310:        MsbStyle = MsgBoxStyle.Information + MsgBoxStyle.SystemModal
311:        answer = MsgBox(msg, MsbStyle, MsbTitle)

        ElseIf e.Error IsNot Nothing Then
312:        msg = "Error: " & e.Error.Message
313:        MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
314:        MsbStyle = MsgBoxStyle.Information + MsgBoxStyle.SystemModal
315:        answer = MsgBox(msg, MsbStyle, MsbTitle)
        Else
316:
317:        fAxApp.Visible = ELongBoolean.lbTrue
318:        AxisModel.Refresh()
319:        BtnSet.Text = My.Resources.ResourceManager.GetString("SetSection" & ResourceEnding)
320:        msg = My.Resources.ResourceManager.GetString("msgboxdone" & ResourceEnding)
321:        MsbTitle = My.Resources.ResourceManager.GetString("title" & ResourceEnding)
322:        MsbStyle = MsgBoxStyle.Information + MsgBoxStyle.SystemModal
            ' countBW is raised at the top of this handler, so the done message appears only while
            ' that count is still below 2 and lngCount is positive; otherwise the run ends
            ' silently.
            If lngCount > 0 And countBW < 2 Then
323:            answer = MsgBox(msg, MsbStyle, MsbTitle)
            End If
        End If

        ' Runs after all three outcomes.
        AxisModel.SelectAll(False)
        AxisModel.Refresh()

        ' Leaves before the label; without it every normal completion would fall into ErrH and
        ' close the form.
        Exit Sub
ErrH:
        ' On a trapped error the details are shown, the AxisVM window is made visible and the form
        ' closes itself with ClosedbyCode set to False.
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)

        DoInErrorHandler()
        fAxApp.Visible = ELongBoolean.lbTrue
        ClosedbyCode = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the spread between the lowest and highest z over all start and end nodes of the
    ''' given lines; nodes at z 0, 1.5 and 3.2 give 3.2. The sentinels start at opposite extremes so
    ''' the first node sets both.
    ''' </summary>
    Public Function GetHeight(arrLineIndex As Array) As Double
        On Error GoTo ErrH
        Dim l As AxisVMLine, ptn As RNode
        Dim dblZ As Double = 1.0E+300
        Dim dblHeight As Double = -1.0E+300

451:
        For Each i In arrLineIndex
452:
            l = AxisLines.Item(i)

543:
            AxisNodes.GetNode(l.StartNode, ptn)
544:
            If dblZ > ptn.z Then
545:
                dblZ = ptn.z
546:
            End If
547:
            If dblHeight < ptn.z Then
548:
                dblHeight = ptn.z
            End If
549:
            AxisNodes.GetNode(l.EndNode, ptn)
550:
            If dblZ > ptn.z Then
551:
                dblZ = ptn.z
            End If
552:
            If dblHeight < ptn.z Then
553:
                dblHeight = ptn.z
            End If
        Next
554:
        ' If an error is trapped, execution ends after ErrH without a Return, so the caller gets
        ' 0.
        Return Math.Abs(dblHeight - dblZ)
ErrH:
        DoInErrorHandler()
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        fAxApp.Visible = ELongBoolean.lbTrue
    End Function

    ''' <summary>
    ''' Returns the level lines at the lowest elevation and writes the two extreme endpoints of that
    ''' set into pntOuterNodes. pntOuterNodes is left as passed when no line survives, and a trapped
    ''' error returns Nothing.
    ''' </summary>
    Public Function FindLowestLines(arrLineIndex As Array, ByRef pntOuterNodes() As RPoint3d) As List(Of Long)
        On Error GoTo ErrH
        Dim lLines As New List(Of Long)
        Dim pntAllNodes() As RPoint3d
        Dim line1 As AxisVMLine
        Dim node1 As RNode, node2 As RNode
        ' The first pass keeps lines whose ends agree in z and takes the lowest end-node z. The
        ' second pass walks backwards so RemoveAt does not shift entries still to be visited, and
        ' it drops lines whose start is not at that z.
        Dim dblLowest As Double = 1.0E+300
        Dim li As Long
324:    For Each li In arrLineIndex
325:        line1 = AxisLines.Item(li)
326:        AxisNodes.GetNode(line1.StartNode, node1)
327:        AxisNodes.GetNode(line1.EndNode, node2)
328:        If Math.Abs(node2.z - node1.z) < dblTol Then
329:            ' ok
330:            lLines.Add(li)
331:            If dblLowest > node2.z Then
332:                dblLowest = node2.z
333:
                End If
            End If
        Next

334:    For n = lLines.Count - 1 To 0 Step -1
335:        li = lLines(n)
336:        line1 = AxisLines.Item(li)
337:        AxisNodes.GetNode(line1.StartNode, node1)
338:        If Math.Abs(dblLowest - node1.z) > dblTol Then
339:            lLines.RemoveAt(n)
340:
            End If
        Next
341:    If lLines.Count >= 1 Then

            ' Two points per kept line, start then end.
            ReDim pntAllNodes(lLines.Count * 2 - 1)
            Dim cnt1 As Integer = 0
            Dim lLinesIndex(lLines.Count * 2 - 1) As Long

342:        For Each li In lLines
343:            line1 = AxisLines.Item(li)
344:            AxisNodes.GetNode(line1.StartNode, node1)
345:            AxisNodes.GetNode(line1.EndNode, node2)
346:            lLinesIndex(cnt1) = li
347:            pntAllNodes(cnt1).x = node1.x
348:            pntAllNodes(cnt1).y = node1.y
349:            pntAllNodes(cnt1).z = node1.z
350:            cnt1 += 1
351:            lLinesIndex(cnt1) = li
352:            pntAllNodes(cnt1).x = node2.x
353:            pntAllNodes(cnt1).y = node2.y
354:            pntAllNodes(cnt1).z = node2.z
355:            cnt1 += 1
            Next
            Dim minX As Double = 1.0E+200
            Dim minXIndex As Integer = 0
            Dim minY As Double = 1.0E+200
            Dim minYIndex As Integer = 0
            Dim maxX As Double = -1.0E+200
            Dim maxXIndex As Integer = 0
            Dim maxY As Double = -1.0E+200
            Dim maxYIndex As Integer = 0
356:        For n As Integer = 0 To pntAllNodes.Count - 1
357:            If minX > pntAllNodes(n).x Then
358:                minX = pntAllNodes(n).x
359:                minXIndex = n
                End If
360:            If maxX < pntAllNodes(n).x Then
361:                maxX = pntAllNodes(n).x
362:                maxXIndex = n
                End If
363:            If maxY < pntAllNodes(n).y Then
364:                maxY = pntAllNodes(n).y
365:                maxYIndex = n
                End If
366:            If minY > pntAllNodes(n).y Then
367:                minY = pntAllNodes(n).y
368:                minYIndex = n
                End If
            Next
            ' If all endpoints share one x within dblTol the lines run along y, so the min and max
            ' y points are taken; otherwise the min and max x points. Example: level lines
            ' (0,0)-(2,0) and (2,0)-(5,0) at z 0 plus one at z 3 keep the first two, giving
            ' (0,0,0) and (5,0,0).
            ReDim pntOuterNodes(1)
369:        If Math.Abs(minX - maxX) < dblTol Then
370:            pntOuterNodes(0) = pntAllNodes(minYIndex)
371:            pntOuterNodes(1) = pntAllNodes(maxYIndex)
            Else
372:            pntOuterNodes(0) = pntAllNodes(minXIndex)
373:            pntOuterNodes(1) = pntAllNodes(maxXIndex)
            End If
        End If
374:    Return lLines
ErrH:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        DoInErrorHandler()
        fAxApp.Visible = ELongBoolean.lbTrue
    End Function

    ''' <summary>
    ''' Returns the vertical lines among the given ones, meaning start and end share x and y within
    ''' dblTol. It writes into pntOuterNodes one point at each end of the row those lines form; a
    ''' trapped error returns Nothing.
    ''' </summary>
    Public Function FindWidthLines(arrLineIndex As Array, ByRef pntOuterNodes() As RPoint3d) As List(Of Long)
        On Error GoTo ErrH
        Dim lLines As New List(Of Long)
        Dim line As AxisVMLine
        Dim node1 As RNode, node2 As RNode
        Dim dblLowest As Double = 1.0E+300
        Dim i As Long
        Dim minX As Double = 1.0E+200
        Dim minXIndex As Integer = 0
        Dim minY As Double = 1.0E+200
        Dim minYIndex As Integer = 0
        Dim maxX As Double = -1.0E+200
        Dim maxXIndex As Integer = 0
        Dim maxY As Double = -1.0E+200
        Dim maxYIndex As Integer = 0
        ' dblZ and dblX both hold z values: the lowest start-node z among lines at the maximum end
        ' and the minimum end respectively.
        Dim dblZ As Double = 1.0E+200
        Dim dblX As Double = 1.0E+200


        For Each i In arrLineIndex
375:        line = AxisLines.Item(i)
376:        AxisNodes.GetNode(line.StartNode, node1)
377:        AxisNodes.GetNode(line.EndNode, node2)

378:        If Math.Abs(node2.x - node1.x) < dblTol And Math.Abs(node2.y - node1.y) < dblTol Then
379:            lLines.Add(i)
380:            If maxY < node2.y Then
381:                maxY = node2.y
                End If
382:            If maxX < node2.x Then
383:                maxX = node2.x
                End If
384:            If minY > node2.y Then
385:                minY = node2.y
                End If
386:            If minX > node2.x Then
387:                minX = node2.x
388:
                End If
            End If
389:
        Next
        ' Equal x extents mean the row runs along y, so minY and maxY are used with nDir 1;
        ' otherwise minX and maxX with nDir 0. VectorSelector's result for each start node is
        ' compared against both ends to sort lines into lLinesMin and lLinesMax.
        Dim lLinesMin As New List(Of Long), lLinesMax As New List(Of Long)
        Dim minDirection As Double, maxDirection As Double, nDir As Integer
390:    If Math.Abs(minX - maxX) < dblTol Then
391:        minDirection = minY
392:        maxDirection = maxY
393:        nDir = 1
394:
        Else
395:        minDirection = minX
396:        maxDirection = maxX
397:        nDir = 0
398:
        End If

399:    For n = lLines.Count - 1 To 0 Step -1
400:        line = AxisLines.Item(lLines(n))
401:        AxisNodes.GetNode(line.StartNode, node1)
402:        If Math.Abs(VectorSelector(node1, nDir) - minDirection) < dblTol Then
403:            If dblX > node1.z Then
404:                dblX = node1.z
                End If
405:            lLinesMin.Add(lLines(n))
406:
            ElseIf Math.Abs(VectorSelector(node1, nDir) - maxDirection) < dblTol Then
407:            If dblZ > node1.z Then
408:                dblZ = node1.z
                End If
409:            lLinesMax.Add(lLines(n))
            End If
410:
        Next
        ' In each end group, the first line whose start node, or else end node, sits at that
        ' group's lowest z gives the point: index 0 for the minimum end and 1 for the maximum.
        ' Vertical lines at x 0 and 6 with y 0, each running from z 0 to 3, give (0,0,0) and
        ' (6,0,0).
        ReDim pntOuterNodes(1)
411:    For Each i In lLinesMin
412:        line = AxisLines.Item(i)
413:        AxisNodes.GetNode(line.StartNode, node1)
414:        If Math.Abs(node1.z - dblX) < dblTol Then
415:            pntOuterNodes(0) = New RPoint3d
416:            pntOuterNodes(0).x = node1.x
417:            pntOuterNodes(0).y = node1.y
418:            pntOuterNodes(0).z = node1.z
419:            Exit For
            End If
            AxisNodes.GetNode(line.EndNode, node1)
420:        If Math.Abs(node1.z - dblX) < dblTol Then
421:            pntOuterNodes(0) = New RPoint3d
422:            pntOuterNodes(0).x = node1.x
423:            pntOuterNodes(0).y = node1.y
424:            pntOuterNodes(0).z = node1.z
425:            Exit For
            End If
426:
        Next
427:    For Each i In lLinesMax
428:        line = AxisLines.Item(i)
429:        AxisNodes.GetNode(line.StartNode, node1)
            If Math.Abs(node1.z - dblZ) < dblTol Then
430:            pntOuterNodes(1) = New RPoint3d
431:            pntOuterNodes(1).x = node1.x
432:            pntOuterNodes(1).y = node1.y
433:            pntOuterNodes(1).z = node1.z
                ' The groups were filled from the back of lLines, so the first match here is the
                ' last matching line in input order.
                Exit For
            End If
434:        AxisNodes.GetNode(line.EndNode, node1)
            If Math.Abs(node1.z - dblZ) < dblTol Then
435:            pntOuterNodes(1) = New RPoint3d
436:            pntOuterNodes(1).x = node1.x
437:            pntOuterNodes(1).y = node1.y
438:            pntOuterNodes(1).z = node1.z
439:            Exit For
            End If
        Next
440:    Return lLines
ErrH:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        DoInErrorHandler()
        fAxApp.Visible = ELongBoolean.lbTrue
    End Function
End Class
