''' <summary>
''' Reads the Lizenz.ikey file in a given folder to check or list licences. IsLicenseOK first logs
''' an app start. It then compares the hash from MHash for module, version and dongle with the first
''' space-separated token of each file line. GetDongleNumbersInLicenseForModule instead parses
''' '|'-separated lines with GetNthIndex.
''' </summary>
Public Class LicenseCheck
    ''' <summary>
    ''' Version is the text between the 2nd and 3rd '|'. The dongle is the text starting three
    ''' characters after the last '|', so two characters are skipped. For "h|A|12|xx1234" that gives
    ''' version "12" and dongle 1234. Any error shows a message and returns the numbers found so
    ''' far.
    ''' </summary>
    Public Shared Function GetDongleNumbersInLicenseForModule(AppCode As String, Versionsnummer As Integer, PathForLicenseFile As String) As List(Of Integer)
        Dim DongleNumbers As New List(Of Integer)
        Try
            Dim strFile As String = PathForLicenseFile & "\Lizenz.ikey"
            Dim bolFileExistiert As Boolean = IO.File.Exists(strFile)
            If bolFileExistiert Then
                For Each line As String In IO.File.ReadLines(strFile)
                    If line.Length > 0 Then
                        If line.Contains(AppCode) Then
                            Dim intIndex As Integer = line.IndexOf(AppCode) + 8
                            Dim Index1 = GetNthIndex(line, "|"c, 2)
                            Dim Index2 = GetNthIndex(line, "|"c, 3)
                            Dim strVersion As String = line.Substring(Index1 + 1, Index2 - Index1 - 1)
                            Dim strDongleNumber As String = line.Substring(line.LastIndexOf("|") + 3)
                            ' Implicit conversions compare the text to the integer, and Add turns
                            ' the text into an Integer.
                            If strVersion = Versionsnummer Then
                                DongleNumbers.Add(strDongleNumber)
                            End If
                        End If
                    End If
                Next
            End If
            Return DongleNumbers
        Catch ex As Exception
            MsgBox(ex.Message)
            Return DongleNumbers
        End Try

    End Function

    ''' <summary>
    ''' Returns the zero-based position of the nth occurrence of t, or -1 when there are fewer than
    ''' n. For example, ("a|b|c", '|', 2) returns 3, and n of zero or less always gives -1.
    ''' </summary>
    Public Shared Function GetNthIndex(s As String, t As Char, n As Integer) As Integer
        Dim count As Integer = 0
        For i As Integer = 0 To s.Length - 1
            If s(i) = t Then
                count += 1
                If count = n Then
                    Return i
                End If
            End If
        Next
        Return -1
    End Function
        Public Shared Function IsLicenseOK(DongleNummer As Integer, AppCode As String, Versionsnummer As Integer, PathForLicenseFile As String) As Boolean
        Try
            ' Logging runs before and apart from the check, so a start is recorded whatever the
            ' result.
            AppUseLogger.LogAppStart(Str(DongleNummer), AppCode, Str(Versionsnummer))
            Dim fnum = FreeFile()
            Dim myHash As String = MHash(AppCode, Versionsnummer, DongleNummer)
            Dim strFile As String = PathForLicenseFile & "\Lizenz.ikey"
            Dim bolFileExistiert As Boolean = IO.File.Exists(strFile)
            If bolFileExistiert Then
                FileOpen(fnum, strFile, OpenMode.Input)
                While EOF(fnum) = False
                    Dim s As String = LineInput(fnum)
                    If s.Length > 0 Then
                        ' A non-empty line without a space makes Substring throw; the catch then
                        ' shows the message and returns False.
                        Dim sStrippedHash As String = s.Substring(0, s.IndexOf(" "))
                        If sStrippedHash = myHash Then
                            FileClose(fnum)
                            Return True
                        End If
                    End If
                End While
                FileClose(fnum)
            Else
                Return False
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Joins the character codes of the upper-cased module name, then a 0 if the version is below
    ''' 10, then the version and the licence digits. It multiplies this by a constant and keeps the
    ''' fractional part scaled by 10^12. For example, "AB", 5, 7 gives 65, then 6566, then 6566057.
    ''' </summary>
    Public Shared Function MHash(ModulT As String, Version As Integer, Lizenz As Integer) As Double
        Dim s As String
        Dim I As Integer
        Dim sum As Double

        ModulT = UCase(ModulT)
        s = ModulT
        For I = 1 To Len(s)
            sum = CStr(sum) & Asc(Mid(s, I, 1))
        Next
        MHash = sum
        If Version < 10 Then
            MHash = CStr(MHash) & CStr(0)
        End If
        MHash = CStr(MHash) & CStr(Version) & CStr(Lizenz)
        MHash = Int(10 ^ 12 * (MHash * 0.6180339887498949 - Int(MHash * 0.6180339887498949)))
    End Function
End Class
