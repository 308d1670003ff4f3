''' <summary>
''' Compares an installed module version with the current one to decide on updates and licences.
''' </summary>
Public Class ModulInfo
    Public Property ModulName As String
    Public Property ModulFullName As String
    Public Property InstallierteVersion As VersionInfo
    Public Property AktuelleVersion As VersionInfo

    ''' <summary>
    ''' Compares AppVersion first, then AppSubversion, then Release. For example, 3.2.5 to 3.2.7 is
    ''' True, while 3.3.0 to 3.2.9 is False. No current version gives False, and InstallierteVersion
    ''' must be set whenever AktuelleVersion is.
    ''' </summary>
    Public Function NeedsUpdate() As Boolean
        If AktuelleVersion IsNot Nothing Then


            If Me.InstallierteVersion.AppVersion = Me.AktuelleVersion.AppVersion Then
                If Me.InstallierteVersion.AppSubversion < Me.AktuelleVersion.AppSubversion Then Return True
                If Me.InstallierteVersion.AppSubversion = Me.AktuelleVersion.AppSubversion AndAlso Me.InstallierteVersion.Release < Me.AktuelleVersion.Release Then Return True
            End If
            If Me.InstallierteVersion.AppVersion < Me.AktuelleVersion.AppVersion Then Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' Only a higher main AppVersion needs a new licence; subversion or release changes do not.
    ''' </summary>
    Public Function NeedsNewLicense() As Boolean
        If AktuelleVersion IsNot Nothing Then
            If Me.AktuelleVersion.AppVersion > Me.InstallierteVersion.AppVersion Then
                Return True
            End If
        End If
        Return False
    End Function


End Class
