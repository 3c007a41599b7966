''' <summary>
''' Folder picker used by Form1's destination and Add Folder buttons, on top of WinForms'
''' FolderBrowserDialog.
''' </summary>
Public Class BrowseForFolder
    Public Enum Locations
        MyComputer = Environment.SpecialFolder.MyComputer
    End Enum

    Public Enum Styles
        RestrictToFilesystem = 1
    End Enum

    Public Description As String
    Public StartPath As Locations = Locations.MyComputer
    ''' <summary>FolderBrowserDialog lists only file-system folders, so every style is met.</summary>
    Public Style As Styles = Styles.RestrictToFilesystem
    Public Path As String

    Public Function ShowDialog() As DialogResult
        Using dialog As New FolderBrowserDialog
            dialog.Description = Description
            dialog.RootFolder = CType(StartPath, Environment.SpecialFolder)
            ShowDialog = dialog.ShowDialog()
            Path = dialog.SelectedPath
        End Using
    End Function
End Class
