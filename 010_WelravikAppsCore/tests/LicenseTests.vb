Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json.Linq
Imports Welravik.Apps.Core
Imports Xunit

Public Class LicenseTests
    Inherits FormsTest

    ''' <summary>
    ''' Writes Lizenz.ikey into the parent of a fresh plug-ins folder. Trimming the trailing
    ''' separator first makes GetDirectoryName return that parent rather than the plug-ins folder
    ''' itself. With no lines, no file is written, which gives the missing-file case.
    ''' </summary>
    Private Shared Function LicenceFolder(ParamArray lines As String()) As String
        Dim folder = Path.GetDirectoryName(NewPlugins().TrimEnd(Path.DirectorySeparatorChar))
        If lines.Length > 0 Then File.WriteAllLines(Path.Combine(folder, "Lizenz.ikey"), lines)
        Return folder
    End Function

    <Fact>
    Public Sub IsLicenseOK_RefusesWithoutAMatchingLine()
        Server()
        ' First with no licence file, then with a file whose lines carry the right module, version
        ' and dongle digits. They are still refused, and the blank line between them passes
        ' without the message box of the malformed case.
        Assert.False(LicenseCheck.IsLicenseOK(1234, "TWK", 8, LicenceFolder()))
        Assert.False(LicenseCheck.IsLicenseOK(1234, "TWK", 8, LicenceFolder("notakey TWK|x|8|AB1234", "", "123456 TWK|x|8|AB1234")))
    End Sub

    <Fact>
    Public Sub IsLicenseOK_MalformedFileShowsTheErrorAndRefuses()
        Server()
        Dim shown As New List(Of String)
        Using AnswerMsgBoxes(shown)
            ' A line without a space is malformed. IsLicenseOK reports it in exactly one message
            ' box and returns False.
            Assert.False(LicenseCheck.IsLicenseOK(1234, "TWK", 8, LicenceFolder("nospaceinthisline")))
        End Using
        Assert.Single(shown)
    End Sub

    <Fact>
    Public Sub GetDongleNumbersInLicenseForModule_ListsTheDonglesOfTheModulesVersion()
        ' Only lines for module VALNEVO with version 8 count, and the dongle number is read from
        ' the digits after the letters of the last field. AB1234 gives 1234 and CD4321 gives 4321.
        ' The version 7 line and the TWK line are skipped, and a different second field (x or y)
        ' does not matter.
        Dim folder = LicenceFolder("notakey VALNEVO|x|8|AB1234", "notakey VALNEVO|x|7|AB5678", "notakey TWK|x|8|AB9999", "notakey VALNEVO|y|8|CD4321")
        Assert.Equal({1234, 4321}, LicenseCheck.GetDongleNumbersInLicenseForModule("VALNEVO", 8, folder))
        ' No matching version and no licence file both give an empty list rather than an error.
        Assert.Empty(LicenseCheck.GetDongleNumbersInLicenseForModule("VALNEVO", 9, folder))
        Assert.Empty(LicenseCheck.GetDongleNumbersInLicenseForModule("VALNEVO", 8, LicenceFolder()))
    End Sub

    <Fact>
    Public Sub LogAppStartAndCrash_ReachTheServerWithTheHashedDongle()
        ' The server's log is shared across tests, so only the entries after this count are
        ' examined.
        Dim before = Server().Logs.Length
        ' Str puts a leading space before a non-negative number: Str(1234) is " 1234". That is why
        ' the hash is taken of " 1234" and the versions come back as " 8" and " 3".
        AppUseLogger.LogAppStart(Str(1234), "TWK", Str(8))
        AppUseLogger.LogAppCrash(Str(1234), "ERS", Str(3))
        WaitFor(Function() Server().Logs.Length >= before + 2)
        ' The two posts may arrive in either order, so they are sorted by Action: start is 0 and
        ' crash is 1.
        Dim logs = Server().Logs.Skip(before).Select(Function(j) JObject.Parse(j)).OrderBy(Function(o) CInt(o("Action"))).ToList()
        ' Source is the lowercase hex SHA-256 of the UTF-8 dongle string, so the server sees the
        ' hash instead of the number.
        Dim hash = String.Concat(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(" 1234")).Select(Function(b) b.ToString("x2")))
        Assert.Equal(2, logs.Count)
        Assert.Equal({hash, "TWK", " 8", "0"}, {CStr(logs(0)("Source")), CStr(logs(0)("App")), CStr(logs(0)("AppVersion")), CStr(logs(0)("Action"))})
        Assert.Equal({hash, "ERS", " 3", "1"}, {CStr(logs(1)("Source")), CStr(logs(1)("App")), CStr(logs(1)("AppVersion")), CStr(logs(1)("Action"))})
    End Sub

    <Fact>
    Public Sub LogAppStart_SwallowsAnUnreachableServer()
        Server()
        Dim settings = Global.Welravik.Apps.Core.My.MySettings.Default
        Dim url = settings.AppUseLogsUrl
        ' Loopback port 1 makes the post fail to connect.
        settings.AppUseLogsUrl = "http://127.0.0.1:1/database/AppUseLogs"
        Try
            ' xunit waits for the Async Sub and fails the test on an exception that escapes it.
            AppUseLogger.LogAppStart(Str(1), "TWK", Str(8))
        Finally
            ' The setting object is shared through Default, so the original address is restored
            ' even if the call throws.
            settings.AppUseLogsUrl = url
        End Try
    End Sub
End Class
