' Keeps shared, fixed-size per-slot arrays and flags for the rest of the program, plus two
' helpers. One helper checks whether the AcroExch.Document class key exists in the registry. The
' other writes a string to a file and reports failure by its result instead of throwing.
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports Microsoft.Win32.RegistryKey

Module PdfCommon
    Public Const MAXID As Integer = 45000
    Public Const SPLITMAXID As Integer = 45000
    Public Const MAXSHOWPREVIEW As Integer = 10
    ''' <summary>
    ''' Arrays declared with MAXID as upper bound hold MAXID+1 elements, indices 0 to 45000.
    ''' </summary>
    Public pageFrom(MAXID) As Integer
    Public pageTo(MAXID) As Integer
    Public totalPages(MAXID) As Integer
    Public filename(MAXID) As String
    Public filename2(MAXID) As String
    Public splitFileNames(SPLITMAXID) As String
    Public splitFilePath(SPLITMAXID) As String
    Public splitNFileNames(SPLITMAXID) As String
    Public splitNFilePath(SPLITMAXID) As String
    Public endProduct As Boolean = False
    Public showPreview As Boolean = True
    Public Function IsARInstalled() As Boolean
        Dim ClassesRoot As Microsoft.Win32.RegistryKey
        Dim AR_Document As Microsoft.Win32.RegistryKey
        ClassesRoot = Microsoft.Win32.Registry.ClassesRoot
        ' OpenSubKey returns Nothing when the key is absent; only existence matters, so the opened
        ' key is closed at once.
        AR_Document = ClassesRoot.OpenSubKey("AcroExch.Document")
        If AR_Document Is Nothing Then
            IsARInstalled = False
        Else
            IsARInstalled = True
            AR_Document.Close()
        End If
    End Function
    Public Function SaveTextToFile(ByVal strData As String, _
       ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As Boolean
        Dim bAns As Boolean = False
        Dim objReader As System.IO.StreamWriter
        Try
            ' StreamWriter replaces any existing file at FullPath.
            objReader = New System.IO.StreamWriter(FullPath)
            objReader.Write(strData)
            objReader.Close()
            bAns = True
        Catch Ex As Exception
            ' On failure ErrInfo receives the exception message and False is returned; on success
            ' ErrInfo keeps its passed-in value.
            ErrInfo = Ex.Message

        End Try
        Return bAns
    End Function
End Module
