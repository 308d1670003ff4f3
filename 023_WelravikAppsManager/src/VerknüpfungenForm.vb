' Lets the user put Windows desktop shortcuts to selected plugin programs next to the running
' AxisVM instance. ShowDialog stores the AxisVM application object, and the Load handler relies on
' it being set. Load picks a language code from the first model's settings, then scans the Plugins
' folder beside the AxisVM executable for the known programs and lists them in a checklist. The
' button handler maps each checked name back to its scanned path and writes a .lnk file on the
' desktop through the WScript.Shell COM object.
Option Explicit On
Imports AxisVM
Imports System.Runtime.InteropServices
Imports System.IO

Public Class VerknüpfungenForm

    Private _fgRunFromDLL As Boolean = False
    ''' <summary>
    ''' Must be called instead of the base ShowDialog so that fAxApp is set before Load runs.
    ''' Because it is Shadows, a call through a Form-typed reference reaches the base version and
    ''' leaves fAxApp as Nothing.
    ''' </summary>
    Public Shadows Function ShowDialog(ByVal fgRunFromDLL As Boolean, ByVal iAxisVMApp As AxisVM.IAxisVMApplication) As DialogResult
        On Error GoTo ErrorHandler

        _fgRunFromDLL = fgRunFromDLL
        ' DirectCast succeeds only if the passed object really is an AxisVMApplication; otherwise
        ' the error goes to ErrorHandler.
        fAxApp = DirectCast(iAxisVMApp, AxisVMApplication)

        Return MyBase.ShowDialog()
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err().Description & vbCrLf & "Error Line: " & Err().Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Function

    ''' <summary>
    ''' True clears both close-on-last-released flags and False sets both; nothing changes while
    ''' fAxApp is Nothing.
    ''' </summary>
    Private Sub SetRunFromDLL(ByVal value As Boolean)
        On Error GoTo ErrorHandler

        If Not (fAxApp Is Nothing) Then
            If value Then
                fAxApp.AskCloseOnLastReleased = ELongBoolean.lbFalse
                fAxApp.CloseOnLastReleased = ELongBoolean.lbFalse
            Else
                fAxApp.AskCloseOnLastReleased = ELongBoolean.lbTrue
                fAxApp.CloseOnLastReleased = ELongBoolean.lbTrue
            End If
        End If
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err().Description & vbCrLf & "Error Line: " & Err().Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    Public fAxApp As AxisVMApplication = Nothing

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long

    Private Sub ButtonHandbuch1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo ErrorHandler
        Dim Path As String = ""
        ' The manual is looked for relative to the AxisVM executable's folder, e.g. an exe in C:\X
        ' gives C:\X\Plugins\Welravik Manual.pdf, which Process.Start opens with its associated
        ' program.
        Path = System.IO.Path.GetDirectoryName(fAxApp.FullExePath)
        Path = Path + "\Plugins\Welravik Manual.pdf"
        System.Diagnostics.Process.Start(Path)
        Exit Sub
ErrorHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err().Description & vbCrLf & "Error Line: " & Err().Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    'App Info
    Dim AppLanguage As String = "DE"
    Private AppsInfo As List(Of AppInfoShortCut)

    Private Sub CyvoTro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Methode, um die Sprache festzulegen
        Dim AxisCatalog As AxisVMCatalog = fAxApp.Catalog
        Dim fullExepath As String = fAxApp.FullExePath
        Dim iModel As Integer = 1 'erstes Model

        ' Models is indexed from 1 here, so a model must already be loaded for the language lookup
        ' to work.
        Dim AxisVMSet As AxisVMSettings = fAxApp.Models(iModel).Settings
        If AxisVMSet.ProgramLanguage = ELanguage.lngGerman Then
            AppLanguage = "DE"
        ElseIf AxisVMSet.ProgramLanguage = ELanguage.lngFrench Then
            AppLanguage = "FR"
        Else
            AppLanguage = "EN"
        End If

        ' Resource keys are a prefix plus the language code, e.g. "btnVerk_FR" when AxisVM runs in
        ' French.
        btnVerk.Text = My.Resources.ResourceManager.GetString("btnVerk_" & AppLanguage)
        Me.Text = My.Resources.ResourceManager.GetString("tabVerk_" & AppLanguage)

        ' End Methode, um die Sprache festzulegen

        'List CB 
        Dim Folder = System.IO.Path.GetDirectoryName(fullExepath)

        Dim DirInfo As New DirectoryInfo(Folder & "\Plugins")

        AppsInfo = New List(Of AppInfoShortCut)
        ' Only the top level of Plugins is scanned, and the extension and file names are compared
        ' case-sensitively, so "TWK.EXE" would not be listed.
        For Each fi As FileInfo In DirInfo.GetFiles
            If fi.Extension = ".exe" Then
                If fi.Name = "TWK.exe" Or fi.Name = "HAL.exe" Or fi.Name = "2D3.exe" Then
                    Dim App As New AppInfoShortCut With {
                        .AppFileName = fi.Name,
                        .AppFullPath = fi.FullName
                    }
                    AppsInfo.Add(App)
                End If
            End If
        Next

        For Each App In AppsInfo
            ' The displayed text is the file name, which btnVerk_Click_1 later uses as the key to
            ' find the entry again.
            clbFiles.Items.Add(App.AppFileName)
        Next

    End Sub

    Private Sub btnVerk_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerk.Click

        For Each file In clbFiles.CheckedItems
            ' Find returns Nothing when no entry has that file name, and such items are skipped.
            Dim AppsSel = AppsInfo.Find(Function(apps As AppInfoShortCut) apps.AppFileName = file.ToString())
            If Not AppsSel Is Nothing Then
                Dim WshShell As Object
                WshShell = CreateObject("WScript.Shell")
                WshShell = CreateObject("WScript.Shell")
                Dim DesktopPath As Object = WshShell.SpecialFolders("Desktop")
                Dim ShortCP As Object
                ' Only the TWK shortcut gets a language-dependent name from the resources; the
                ' other two names are fixed.
                If AppsSel.AppFileName = "TWK.exe" Then
                    ShortCP = WshShell.CreateShortcut((DesktopPath & "\" & My.Resources.ResourceManager.GetString("TWKName_" & AppLanguage) & ".lnk"))
                ElseIf AppsSel.AppFileName = "HAL.exe" Then
                    ShortCP = WshShell.CreateShortcut((DesktopPath & "\HallenGenerator (HAL).lnk"))
                ElseIf AppsSel.AppFileName = "2D3.exe" Then
                    ShortCP = WshShell.CreateShortcut((DesktopPath & "\2D3.lnk"))
                End If

                ' ExpandEnvironmentStrings resolves any %VAR% tokens, and the working directory is
                ' set to the exe's own folder so the program starts there.
                ShortCP.TargetPath = WshShell.ExpandEnvironmentStrings(AppsSel.AppFullPath)
                ShortCP.WorkingDirectory = WshShell.ExpandEnvironmentStrings(System.IO.Path.GetDirectoryName(AppsSel.AppFullPath))
                ShortCP.WindowStyle = 4
                ShortCP.Save()
            End If
        Next
        ' One message is shown after the loop, even when nothing was checked.
        MsgBox(My.Resources.ResourceManager.GetString("txtMeldungVerk_" & AppLanguage))

    End Sub
End Class
''' <summary>
''' Links a plugin's file name, as shown in the checklist, to its full path on disk.
''' </summary>
Friend Class AppInfoShortCut
    Public Property AppFileName As String
    Public Property AppFullPath As String
    Public Property Verb As String
End Class
