''' <summary>
''' Settings record stored as XML in updater.ini: whether to check at startup.
''' </summary>
Public Class UpdaterStartInfo
    Public Property checkatstartup As Boolean
End Class
