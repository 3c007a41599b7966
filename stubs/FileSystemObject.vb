' Stand-in for the Windows Scripting runtime's FileSystemObject, the COM object that
' CreateObject("Scripting.FileSystemObject") gives on Windows; only the members clsSplit calls.
Namespace Scripting

    <Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FileExists(path As String) As Boolean
            Return System.IO.File.Exists(path)
        End Function

        ''' <summary>Deletes a file; with force, a read-only one as well.</summary>
        Public Sub DeleteFile(path As String, Optional force As Boolean = False)
            If force Then System.IO.File.SetAttributes(path, System.IO.FileAttributes.Normal)
            System.IO.File.Delete(path)
        End Sub
    End Class

End Namespace
