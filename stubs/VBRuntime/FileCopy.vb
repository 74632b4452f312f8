' Stand-in for one member of Visual Basic's run-time library, FileSystem.FileCopy, compiled into
' ObdaRel: Mono's FileCopy empties a file that is copied onto itself before it raises error 55,
' where Windows raises error 55 and leaves the file whole. The wizard's edit copies a command's
' bitmaps onto themselves and ignores error 55 (ADVANCED.vb), so this FileCopy does as Windows does
' and hands every other copy on to Microsoft.VisualBasic.FileSystem.FileCopy.
Imports System.IO

Module VBRuntime

    Public Sub FileCopy(ByVal Source As String, ByVal Destination As String)
        If File.Exists(Source) AndAlso String.Equals(Path.GetFullPath(Source.Replace("\"c, "/"c)), Path.GetFullPath(Destination.Replace("\"c, "/"c)), StringComparison.OrdinalIgnoreCase) Then Err.Raise(55)
        Microsoft.VisualBasic.FileSystem.FileCopy(Source, Destination)
    End Sub

End Module
