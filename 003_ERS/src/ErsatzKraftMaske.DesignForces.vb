' Computes earthquake storey forces for a Windows form and tests which loads belong to the user's
' selection. CalculateFds sums load times height per storey and picks a period per direction from
' the selected tab. It then evaluates a design spectrum for the chosen norm, scales it by the
' total load, spreads the resulting force over the storeys and hands off to Applyloads.
' CheckIfLoadisSelected matches a load's case id against the checked load-case or combination tree
' nodes, and three helpers convert arrays and byte buffers into typed values. Each method catches
' runtime errors with On Error, shows the error with the last numbered label passed, and closes
' the form.
Imports System.Runtime.InteropServices
Imports System.Text
Imports Welravik.Apps.Core.Utilities
Imports AxisVM
Imports System.ComponentModel


Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

#Region "Classvariablen"


#End Region

#Region "Memberfunktionen"

    ''' <summary>
    ''' Returns True when the load's case id belongs to the current selection. In load-case mode,
    ''' tree node i stands for case id i + 1, so with node 0 checked a load in case 1 matches. In
    ''' combination mode, row i + 1 of CombinationIndexandLoads lists the case ids of combination
    ''' node i from column 1 on. The result starts False, so it stays False when neither radio
    ''' button is checked or the error handler runs.
    ''' </summary>
    Private Function CheckIfLoadisSelected(LoadID As Int64) As Boolean
        On Error GoTo Errorhandler
        ' Lets pending UI messages run so a click on cancel can set Cancel_Clicked before the work
        ' goes on.
        Application.DoEvents()
        If Cancel_Clicked = True Then
            cancelhandler()
        End If
500:
        CheckIfLoadisSelected = False
501:
        If rbLastfaelle.Checked = True Then
502:
            ' i is a form-level counter also used by CalculateFds, so it must be reset here before
            ' each scan.
            i = 0
503:
            While Not i = tvSLastfaelle.Nodes.Count
504:
                If tvSLastfaelle.Nodes(i).Checked = True And AxisLoads.get_LoadCaseId(LoadID) = i + 1 Then
505:
                    CheckIfLoadisSelected = True
506:
                    Exit While
                End If
508:
                i = i + 1
509:
            End While
510:
        End If
511:
        If rbLastkombi.Checked = True Then
512:
            i = 0
513:
            While Not i = tvSLastkombi.Nodes.Count
514:
                If tvSLastkombi.Nodes(i).Checked = True Then
515:
                    y = 1
516:
                    ' Columns are scanned from 1 until the first entry equal to Nothing, which
                    ' ends that combination's case list.
                    While CombinationIndexandLoads(i + 1, y) <> Nothing
517:
                        If CombinationIndexandLoads(i + 1, y) = AxisLoads.get_LoadCaseId(LoadID) Then
518:
                            CheckIfLoadisSelected = True
519:
                            ' This leaves only the inner loop; the outer loop keeps scanning the
                            ' remaining combinations, which can no longer set the result back to
                            ' False.
                            Exit While
                        End If
521:
                        y = y + 1
522:
                    End While
523:
                End If
524:
                i = i + 1
525:
            End While
526:
        End If
        Exit Function
' The numbered labels above let Erl report the last label passed, so the message points to the
' failing step.
Errorhandler:
        MsgBox("Error: " & Err().Number & vbCrLf & "Description: " & Err().Description _
        & vbCrLf & "Error Line: " & CStr(Err().Erl) & vbCrLf & Err().Source _
        & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Function
    ''' <summary>
    ''' With no As clause the function returns Object: a Long array on success, or Nothing when a
    ''' conversion fails and the handler runs.
    ''' </summary>
    Private Function ConvertToInt64(ByVal MyArray As Array)
        On Error GoTo Errorhandler
        ''' <summary>
        '''     Convert any variable to Int64
        ''' </summary>
        ''' <param name="MyArray">The 1 dimensional array with the object type to convert</param>
        ''' <returns>The converted object array</returns>
        ''' 
5001:
        Dim lstMyList As New List(Of Int64)
5002:
        For Each MyElement As Object In MyArray
5003:
            ' CType on an Object converts at run time, so numeric strings and other numeric types
            ' are accepted; a value outside the Int64 range raises an error that reaches the
            ' handler.
            lstMyList.Add(CType(MyElement, Int64))
5004:
        Next
5005:
        Return lstMyList.ToArray()

        Exit Function
Errorhandler:
        MsgBox("Error: " & Err().Number & vbCrLf & "Description: " & Err().Description _
        & vbCrLf & "Error Line: " & CStr(Err().Erl) & vbCrLf & Err().Source _
        & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Function
    Private Function ConvertToBytes(ByVal MyArray As Array)
        On Error GoTo Errorhandler
        ''' <summary>
        '''     Convert any variable to Byte
        ''' </summary>
        ''' <param name="MyArray">The 1 dimensional array with the object type to convert</param>
        ''' <returns>The converted object array</returns>
        ''' 
5001:
        Dim lstMyList As New List(Of Byte)
5002:
        For Each MyElement As Object In MyArray
5003:
            ' Each element must fit 0 to 255; a value of 256 raises an overflow, which shows the
            ' message and closes the form.
            lstMyList.Add(CType(MyElement, Byte))
5004:
        Next
5005:
        Return lstMyList.ToArray()
        Exit Function
Errorhandler:
        MsgBox("Error: " & Err().Number & vbCrLf & "Description: " & Err().Description _
        & vbCrLf & "Error Line: " & CStr(Err().Erl) & vbCrLf & Err().Source _
        & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Function

    Private Function ByteArrayToStruct(ByVal btData As Byte(), ByVal StructType As Type)
        On Error GoTo Errorhandler
        ''' <summary>
        '''     Convert ByteArray to any variable
        ''' </summary>
        ''' <param name="btData">The Array to convert</param>
        ''' <param name="StructType">The type to convert to</param>
        ''' <returns>The converted variable as object</returns>
        ''' 
6001:
        Dim iSize As Integer = Marshal.SizeOf(StructType)
6002:
        ' A size mismatch returns Nothing without raising an error, so callers must test the
        ' result for Nothing.
        If Not iSize = btData.Length Then
6003:
            Return Nothing
        End If
6005:
        ' The bytes are copied to unmanaged memory because PtrToStructure reads from a pointer; it
        ' builds a managed object, so the block can be freed right after.
        Dim iPtrData As IntPtr = Marshal.AllocHGlobal(iSize)
6006:
        Marshal.Copy(btData, 0, iPtrData, iSize)
6007:
        Dim MyReturn As Object = Marshal.PtrToStructure(iPtrData, StructType)
6008:
        Marshal.FreeHGlobal(iPtrData)
6009:
        Return MyReturn
        Exit Function
Errorhandler:
        MsgBox("Error: " & Err().Number & vbCrLf & "Description: " & Err().Description _
                & vbCrLf & "Error Line: " & CStr(Err().Erl) & vbCrLf & Err().Source _
                & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Function

    ''' <summary>
    ''' Runs the whole calculation: storey sums, periods, spectral values SdX and SdY, base forces
    ''' FdX and FdY, distribution over storeys, then Applyloads. Values are appended to
    ''' DatenFürKontroll and their labels to ParameterFürKontroll as slash-separated fields, so both
    ''' strings must be extended in the same order.
    ''' </summary>
    Private Sub CalculateFds()
        On Error GoTo Errorhandler
        Application.DoEvents()
        If Cancel_Clicked = True Then
            cancelhandler()
        End If

24:
        ' These totals are not local, so they are reset to avoid carrying sums over from an
        ' earlier run.
        TotalLast = 0.0#
25:
        ZixGxQTOTAL = 0.0#
26:
        GeschosseHöheZTOTAL = 0.0#
27:
        i = 0
28:
        While Not i = Me.AnzahlGeschosseErdbeben
            Application.DoEvents()
            Application.DoEvents()
            If Cancel_Clicked = True Then
                cancelhandler()
            End If
            If rbLastfaelle.Checked = True Then
29:
                ' Storey height times storey load, taken from load cases or combinations depending
                ' on the radio button. For heights 3 and 6 with loads of 100 each, ZixGxQ becomes
                ' 300 and 600, ZixGxQTOTAL 900 and TotalLast 200.
                ZixGxQ(i) = GeschosseHöheZ(i) * Fall(i)
            Else
                ZixGxQ(i) = GeschosseHöheZ(i) * Komb(i)
            End If
30:
            ZixGxQTOTAL = ZixGxQTOTAL + ZixGxQ(i)
31:
            GeschosseHöheZTOTAL = GeschosseHöheZTOTAL + GeschosseHöheZ(i)
            If rbLastfaelle.Checked = True Then
32:
                TotalLast = TotalLast + Fall(i)
            Else
                TotalLast = TotalLast + Komb(i)
            End If
33:
            i += 1
34:
        End While
        Application.DoEvents()
        If Cancel_Clicked = True Then
            cancelhandler()
        End If

        If Me.TabControl2.SelectedTab Is TabPageSIA Then
35:
            ' The period comes from the first entry of lbZ raised to 0.75 times Ct; the other tabs
            ' use one tenth of the number of lbZ entries, twice the square root of ux and uy, the
            ' reciprocal of the frequencies, or the user's input.
            Tx = Ct * (lbZ.Items(0) ^ 0.75)
            Ty = Tx
        ElseIf Me.TabControl2.SelectedTab Is TabPageEmpFunk Then
            Tx = lbZ.Items.Count / 10.0#
            Ty = Tx
        ElseIf Me.TabControl2.SelectedTab Is TabPageSIAAlt Then
            ' Math.Sqrt of a negative value returns NaN, which matches no spectrum branch and so
            ' leaves Sd as NaN.
            Tx = 2 * Math.Sqrt(ux)
            Ty = 2 * Math.Sqrt(uy)

        ElseIf Me.TabControl2.SelectedTab Is TabPageSchwin Then
            Tx = 1 / FreqX
            Ty = 1 / FreqY
        ElseIf Me.TabControl2.SelectedTab Is TabPageBen Then

            Tx = Me.tbTx_Benutzer.Text
            Ty = Me.tbTy_Benutzer.Text
        End If
        Application.DoEvents()
        If Cancel_Clicked = True Then
            cancelhandler()
        End If
        ' CDbl raises an error for non-numeric text, which ends in the error handler and closes
        ' the form.
        Gammasel = CDbl(tbGamma.Text)
        Tbsel = CDbl(tbTb.Text)
        Tcsel = CDbl(tbTc.Text)
        Tdsel = CDbl(tbTd.Text)
        Ssel = CDbl(tbS.Text)
        q = lbQ.Value
        Agd = CDbl(tbagd.Text)
        ' For the other norm Gammasel is folded into Agd here, so the non-SIA formulas below do
        ' not multiply by it again, while the SIA formulas apply it themselves.
        If Norm <> "SIA" Then Agd = Agd * Gammasel

        DatenFürKontroll += FormatNumber(Tx, 2) & "/" & FormatNumber(Ty, 2) & "/"
        ParameterFürKontroll += "Tx/Ty/"
        ' Without a selected ground class, the resource text for a user-defined class is written
        ' instead of a class number.
        If Not lbBGKlasse.SelectedIndex = -1 Then
            DatenFürKontroll += (BWKlasse + 1) & "/" & FormatNumber(Gammasel, 2) & "/" & (BGKlasse + 1) & "/"
        Else
            DatenFürKontroll += (BWKlasse + 1) & "/" & FormatNumber(Gammasel, 2) & "/" & My.Resources.ResourceManager.GetString("Benutzerdefiniert" & ResourceEnding) & "/"
        End If
        ParameterFürKontroll += My.Resources.ResourceManager.GetString("Bauwerksklasse" & ResourceEnding) & "/γf/" & My.Resources.ResourceManager.GetString("Baugrundklasse" & ResourceEnding) & "/"
        DatenFürKontroll += FormatNumber(Tbsel, 2) & "/" & FormatNumber(Tcsel, 2) & "/" & FormatNumber(Tdsel, 2) & "/" & FormatNumber(Ssel, 2) & "/" & FormatNumber(q, 2) & "/" & FormatNumber(Agd, 2) & "/"
        ParameterFürKontroll += "Tb/Tc/Td/S/q/Ag/"
        ' NaN means not computed; if no period branch matches, it flows into FdX or FdY and is
        ' caught by the check before Applyloads.
        SdX = Double.NaN
        SdY = Double.NaN
        If Norm = "SIA" Then
36:
            ' The branch boundaries overlap, so at an exact boundary the first branch wins. Both
            ' formulas give the same value there; e.g. at Tx = Tbsel the first branch equals the
            ' plateau 2.5 * γ * ag * S / q. A negative period matches no branch and leaves SdX
            ' as NaN, so no loads are applied.
            If 0 <= Tx And Tx <= Tbsel Then
37:
                ' At Tx = 0 this gives 0.67 * Gammasel * Agd / 10 * Ssel, rising linearly to the
                ' plateau at Tbsel.
                SdX = (Gammasel * (Agd / 10)) * Ssel * (0.67 + ((2.5 / q) - 0.67) * (Tx / Tbsel))
38:
            Else
                If Tbsel <= Tx And Tx <= Tcsel Then
39:
                    ' Example: Gammasel 1, Agd 10, Ssel 1.2, q 2, Tbsel 0.15, Tcsel 0.5, Tdsel 2.
                    ' Tx 0.4 lands here and gives 2.5 * 1 * 1 * 1.2 / 2 = 1.5; Tx 1 takes the next
                    ' branch, 1.5 * 0.5 / 1 = 0.75.
                    SdX = 2.5 * Gammasel * (Agd / 10) * (Ssel / q)
40:
                Else
                    If Tcsel <= Tx And Tx <= Tdsel Then
41:
                        SdX = (2.5 * Gammasel * (Agd / 10)) * Ssel * (Tcsel / (Tx * q))
42:
                    Else
                        If Tdsel <= Tx Then
43:
                            SdX = (2.5 * Gammasel * (Agd / 10)) * Ssel * (Tcsel * Tdsel / ((Tx ^ 2) * q))
44:
                            ' Long periods are floored; with the example values and Tx 10 the
                            ' formula gives 3 * 0.5 * 2 / (100 * 2) = 0.015, which is raised to
                            ' 0.1.
                            If SdX < (0.1 * Gammasel * (Agd / 10)) Then
                                SdX = 0.1 * Gammasel * (Agd / 10)
                            End If
47:
                        End If
                    End If
                End If
            End If
        Else
            ' Same branch order as the SIA case, but with 2/3 instead of 0.67, no Gammasel factor,
            ' and a floor of Beta * Agd / 10 on both descending branches.
            If 0 <= Tx And Tx <= Tbsel Then
                SdX = (Agd / 10) * Ssel * (2 / 3 + (Tx / Tbsel) * ((2.5 / q) - 2 / 3))
            Else
                If Tbsel <= Tx And Tx <= Tcsel Then
                    SdX = (Agd / 10) * Ssel * 2.5 / q
                Else
                    If Tcsel <= Tx And Tx <= Tdsel Then
                        SdX = ((Agd / 10) * Ssel * (2.5 / q)) * (Tcsel / (Tx))
                        If SdX < Beta * (Agd / 10) Then
                            SdX = Beta * (Agd / 10)
                        End If
                    Else
                        If Tdsel <= Tx Then
                            SdX = ((Agd / 10) * Ssel * (2.5 / q)) * ((Tcsel * Tdsel) / (Tx ^ 2))
                            If SdX < Beta * (Agd / 10) Then
                                SdX = Beta * (Agd / 10)
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Norm = "SIA" Then
48:
            FdX = SdX * TotalLast
        Else
            ' More than two storeys together with a period up to twice Tcsel reduce the base force
            ' by 0.85; with three storeys and Tcsel 0.5, Tx 0.8 gets 0.85 while Tx 1.2 keeps 1.
            If AnzahlGeschosseErdbeben > 2 And Tx <= 2 * Tcsel Then
                FdX = SdX * TotalLast * 0.85
            Else
                FdX = SdX * TotalLast * 1
            End If
        End If

        Application.DoEvents()
        If Cancel_Clicked = True Then
            cancelhandler()
        End If
        ' The Y direction repeats the X spectrum with Ty, so a change to any X branch must be
        ' mirrored here.
        If Norm = "SIA" Then
361:
            If 0 <= Ty And Ty <= Tbsel Then
371:
                SdY = (Gammasel * (Agd / 10)) * Ssel * (0.67 + ((2.5 / q) - 0.67) * (Ty / Tbsel))
381:
            Else
                If Tbsel <= Ty And Ty <= Tcsel Then
391:
                    SdY = 2.5 * Gammasel * (Agd / 10) * (Ssel / q)
401:
                Else
                    If Tcsel <= Ty And Ty <= Tdsel Then
411:
                        SdY = (2.5 * Gammasel * (Agd / 10)) * Ssel * (Tcsel / (Ty * q))
421:
                    Else
                        If Tdsel <= Ty Then
431:
                            SdY = (2.5 * Gammasel * (Agd / 10)) * Ssel * (Tcsel * Tdsel / ((Ty ^ 2) * q))
441:
                            If SdY < (0.1 * Gammasel * (Agd / 10)) Then
                                SdY = 0.1 * Gammasel * (Agd / 10)
                            End If
451:
                        End If
                    End If
                End If
            End If
        Else
            If 0 <= Ty And Ty <= Tbsel Then
                SdY = (Agd / 10) * Ssel * (2 / 3 + (Ty / Tbsel) * ((2.5 / q) - 2 / 3))
            Else
                If Tbsel <= Ty And Ty <= Tcsel Then
                    SdY = (Agd / 10) * Ssel * 2.5 / q
                Else
                    If Tcsel <= Ty And Ty <= Tdsel Then
                        SdY = ((Agd / 10) * Ssel * (2.5 / q)) * (Tcsel / (Ty))
                        If SdY < Beta * (Agd / 10) Then
                            SdY = Beta * (Agd / 10)
                        End If
                    Else
                        If Tdsel <= Ty Then
                            SdY = ((Agd / 10) * Ssel * (2.5 / q)) * ((Tcsel * Tdsel) / (Ty ^ 2))
                            If SdY < Beta * (Agd / 10) Then
                                SdY = Beta * (Agd / 10)
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Application.DoEvents()
        If Cancel_Clicked = True Then
            cancelhandler()
        End If

        If Norm = "SIA" Then
481:
            FdY = SdY * TotalLast
        Else
            If AnzahlGeschosseErdbeben > 2 And Ty <= 2 * Tcsel Then
                FdY = SdY * TotalLast * 0.85
            Else
                FdY = SdY * TotalLast * 1
            End If
        End If
        DatenFürKontroll += FormatNumber(SdX, 2) & "/" & FormatNumber(SdY, 2)
        ParameterFürKontroll += "Sdx/Sdy/"
        Application.DoEvents()
        If Cancel_Clicked = True Then
            cancelhandler()
        End If
49:
        i = 0
50:
        While Not i = Me.AnzahlGeschosseErdbeben
            Application.DoEvents()
            If Cancel_Clicked = True Then
                cancelhandler()
            End If
51:
            ' Each storey gets the base force in proportion to its ZixGxQ share, so the storey
            ' forces add up to FdX. With the example sums and FdX = 1.5 * 200 = 300, the storeys
            ' get 100 and 200.
            FdiX(i) = FdX * (ZixGxQ(i) / ZixGxQTOTAL)
511:
            FdiY(i) = FdY * (ZixGxQ(i) / ZixGxQTOTAL)
52:
            i += 1
53:
        End While
        For Each MyVar In FdiX
            ' One NaN entry in either direction stops the run with a message, so no partial set of
            ' loads is applied.
            If Not IsNumeric(MyVar) Or Double.IsNaN(MyVar) Then
                MsgBox(My.Resources.ResourceManager.GetString("strLoadsNotCalculated" & ResourceEnding))
                Exit Sub
            End If
        Next
        For Each MyVar In FdiY
            If Not IsNumeric(MyVar) Or Double.IsNaN(MyVar) Then
                MsgBox(My.Resources.ResourceManager.GetString("strLoadsNotCalculated" & ResourceEnding))
                Exit Sub
            End If
        Next
        Application.DoEvents()
        If Cancel_Clicked = True Then
            cancelhandler()
        End If
54:
        ' Reached only when every storey force in both directions is a number.
        Applyloads()


        Exit Sub
Errorhandler:
        MsgBox("Error: " & Err().Number & vbCrLf & "Description: " & Err().Description _
        & vbCrLf & "Error Line: " & CStr(Err().Erl) & vbCrLf & Err().Source _
        & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Me.Close()
    End Sub
#End Region
End Class
