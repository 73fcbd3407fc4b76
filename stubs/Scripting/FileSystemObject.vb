' Stand-in for the COM class Scripting.FileSystemObject, which Mono cannot create: CreateObject
' finds this class by its ProgId. Only FileExists, the one member FFichier calls.
Namespace Scripting

    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        ''' <summary>True for an existing file only; False for a folder or a missing path.</summary>
        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return IO.File.Exists(FileSpec)
        End Function

    End Class

End Namespace
