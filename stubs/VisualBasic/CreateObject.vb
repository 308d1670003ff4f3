' Stands in for one member of Visual Basic's run-time library, CreateObject, which fails here for a plug-in started from
' the host's menu: the Mono library looks for the class beside the calling assembly's file, and an assembly loaded from
' bytes (as the finder 007 and the loaders load every plug-in) has no file, so the answer is always "Cannot create
' ActiveX component." Linked into the part that calls it (023), where this module comes before the imported library.
' It does what the library does where it works: it creates the class whose ProgId attribute, or whose full name, is the
' given name, from the assemblies already loaded or else the .dll/.exe files in the application's folder. ServerName
' names a remote machine, which this machine has not; it is taken and not used.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices

Module CreateObjectStandIn

    Function CreateObject(ProgId As String, Optional ServerName As String = "") As Object
        For Each asm In AppDomain.CurrentDomain.GetAssemblies()
            Dim found = FindClass(asm, ProgId)
            If found IsNot Nothing Then Return Activator.CreateInstance(found)
        Next
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        For Each file In Directory.GetFiles(folder, "*.dll").Concat(Directory.GetFiles(folder, "*.exe"))
            Dim asm As Assembly
            Try
                asm = Assembly.LoadFrom(file)
            Catch ex As BadImageFormatException
                Continue For
            End Try
            Dim found = FindClass(asm, ProgId)
            If found IsNot Nothing Then Return Activator.CreateInstance(found)
        Next
        Err.Raise(429)
        Return Nothing
    End Function

    Private Function FindClass(asm As Assembly, ProgId As String) As Type
        Dim types As Type()
        Try
            types = asm.GetTypes()
        Catch ex As ReflectionTypeLoadException
            types = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
        End Try
        Return types.FirstOrDefault(Function(t) t.IsClass AndAlso Not t.IsAbstract AndAlso
            (String.Equals(t.GetCustomAttribute(Of ProgIdAttribute)()?.Value, ProgId, StringComparison.OrdinalIgnoreCase) OrElse
             String.Equals(t.FullName, ProgId, StringComparison.OrdinalIgnoreCase)))
    End Function

End Module
