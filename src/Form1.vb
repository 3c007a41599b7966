' Merges chosen page ranges from several PDF files into one, and splits one PDF into several. The
' merge side keeps its entries in the shared PdfCommon arrays filename, pageFrom, pageTo and
' totalPages. refreshList rebuilds lstFiles from those arrays, so a list row and its array slot
' must stay equal, and AddFileCounter counts the used slots. Adding, editing, reordering and
' removing all change the arrays first and then rebuild the list. The split side reads the
' source's page count into totalPage, checks the fields with checkTextFields and hands the work to
' clsSplit. After Split and View, result tabs are read back through PdfCommon.splitFilePath.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data.SqlClient
Partial Public Class Form1

    ''' <summary>
    ''' InitializeComponent must run here so every designer control exists before any handler uses
    ''' it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shown by btnBrowseFile_Click when the chosen source has exactly one page.
    ''' </summary>
    Const fileContailOnePageErr As String = "No Action can be taken on a single page file . Please select files with multiple " & vbNewLine & _
    " pages that require split  function to be performd"

    Const SelectFileTitle As String = "Select your PDF File"
    '********************************************Split Part*************************************************
    Dim splitAndView As Boolean = False
    ''' <summary>
    ''' Page count of the split source, read in btnBrowseFile_Click. checkTextFields rejects a
    ''' pages-per-file value above it.
    ''' </summary>
    Dim totalPage As Integer
    ''' <summary>
    ''' True selects splitAndMerge with the page-range text, and false selects splitByNPages with
    ''' the txtpage count. The two option handlers set it.
    ''' </summary>
    Dim splitpageRange As Boolean = False

    ''' <summary>
    ''' Folder part of the split source path. The source-folder option puts it back into
    ''' txtDestination.
    ''' </summary>
    Dim InitDestDerectory As String
    Dim sourceFileName, desFileName, sourceFilePath As String

    ''' <summary>
    ''' Lets the user pick one or more existing PDF files and appends them through loadList.
    ''' Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btnAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFiles.Click

        With OFD
            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .Multiselect = True
            .DereferenceLinks = True
            .Title = SelectFileTitle
            .Filter = "PDF files (*.pdf)|*.pdf"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                loadList(.FileNames)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Next free slot in the PdfCommon arrays and the number of entries. Merge needs more than one,
    ''' and move-down uses it as its upper limit.
    ''' </summary>
    Dim AddFileCounter As Integer = 0
    ''' <summary>
    ''' Appends each file at slot AddFileCounter, so AddFileCounter must equal the number of used
    ''' slots. A file that cannot be read frees its slot again and is left out; the rest are still
    ''' added.
    ''' </summary>
    Private Sub loadList(ByVal fileNames() As String)
        Dim i As Integer
        Dim PDFDoc As WebSupergoo.ABCpdf4.Doc
        ' An exception outside the per-file Try, such as a slot beyond the arrays, is swallowed by
        ' the outer Catch and stops adding the remaining files.
        Try
            PDFDoc = New WebSupergoo.ABCpdf4.Doc
            ' Sized like the PdfCommon arrays so each label is stored at its own slot index.
            Dim PgInd(PdfCommon.MAXID) As String



            ' Walks the names from last to first. With a, b and c picked, c takes the lowest new
            ' slot and shows first in the list.
            For i = fileNames.Length - 1 To 0 Step -1

                ' The name goes into the slot before the Read, so the Read below opens exactly
                ' that stored path.
                PdfCommon.filename(AddFileCounter) = fileNames(i)
                Try
                    PDFDoc.Read(PdfCommon.filename(AddFileCounter))
                Catch ex As Exception
                    PdfCommon.filename(AddFileCounter) = ""
                    Continue For
                End Try
                ' A new entry starts with the whole document selected. A 12-page file gets from 1,
                ' to 12 and total 12.
                PdfCommon.pageFrom(AddFileCounter) = 1
                PdfCommon.totalPages(AddFileCounter) = PDFDoc.PageCount
                PdfCommon.pageTo(AddFileCounter) = PdfCommon.totalPages(AddFileCounter)

                ' The label format is (from-to/total), so the 12-page file shows (1-12/12).
                ' refreshList builds the same text.
                PgInd(AddFileCounter) = "(" & PdfCommon.pageFrom(AddFileCounter) & "-" & PdfCommon.pageTo(AddFileCounter) & "/" & PdfCommon.totalPages(AddFileCounter) & ")"

                Dim item As ListViewItem

                ' Column 0 holds the label and the sub item holds the full path. Rows are appended
                ' in slot order, so the row index equals the slot.
                item = lstFiles.Items.Add(PgInd(AddFileCounter))
                item.SubItems.Add(fileNames(i))
                item = Nothing
                AddFileCounter += 1

            Next
            ' One Doc object is reused to read every file and is cleared once at the end.
            PDFDoc.Clear()
            PDFDoc = Nothing

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Compacts the PdfCommon arrays and rebuilds lstFiles from them. Each non-empty name moves
    ''' down to the next free index, so slots (a, "", c) become (a, c, "") with c now in slot 1.
    ''' Only filename is blanked at the old slot; the other arrays keep old values there, which
    ''' empty names make irrelevant. This closes the gaps left by btnRemove_Click.
    ''' </summary>
    Public Sub refreshList()
        Dim index As Integer = 0
        Dim i As Integer
        Dim PgInd(PdfCommon.MAXID) As String
        lstFiles.Items.Clear()
        For i = 0 To PdfCommon.filename.GetUpperBound(0)
            If PdfCommon.filename(i) <> "" Then
                PdfCommon.filename(index) = PdfCommon.filename(i)
                PdfCommon.totalPages(index) = PdfCommon.totalPages(i)
                PdfCommon.pageFrom(index) = PdfCommon.pageFrom(i)
                PdfCommon.pageTo(index) = PdfCommon.pageTo(i)

                PgInd(index) = "(" & PdfCommon.pageFrom(index) & "-" & PdfCommon.pageTo(index) & "/" & PdfCommon.totalPages(index) & ")"

                Dim item As ListViewItem

                item = lstFiles.Items.Add(PgInd(index))
                item.SubItems.Add(PdfCommon.filename(index))
                item = Nothing
                ' When nothing has shifted yet, i equals index and the entry must not be wiped.
                If i <> index Then
                    PdfCommon.filename(i) = ""
                End If

                index += 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Opens frmSelectMargeOpt with the selected row's index, which is also its PdfCommon slot. The
    ''' list is then rebuilt so the label shows the slot's values after the dialog closes.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lstFiles.SelectedItems.Count > 0 AndAlso lstFiles.SelectedItems(0).Index >= 0 Then
            Dim selectmargeobj As New frmSelectMargeOpt(lstFiles.SelectedItems(0).Index)
            selectmargeobj.ShowDialog()
            refreshList()
        Else
            MsgBox("Please select an item from the list.")
        End If
    End Sub

    ''' <summary>
    ''' Needs more than one added file. The complete PdfCommon arrays, not only the used slots, go
    ''' to clsSplit.Merge together with the chosen output path, and the result is then previewed.
    ''' </summary>
    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.Click
        Dim filename As String
        If (AddFileCounter > 1) Then

            Dim splitter As clsSplit = New clsSplit
            With SFD
                .OverwritePrompt = True
                .CheckPathExists = True
                .DefaultExt = "pdf"
                .InitialDirectory = CurDir()
                .Title = "Save PDF as"
                .Filter = "PDF files (*.pdf)|*.pdf"
                .FileName = filename
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    btnCancel2.Enabled = False
                    filename = SFD.FileName
                    splitter.Merge(PdfCommon.filename, PdfCommon.pageFrom, PdfCommon.pageTo, filename)
                    btnCancel2.Enabled = True
                    showPreviewMerge(filename)
                End If
            End With
        Else
            ' With one file added this reads "Cannot Merge 1 file".
            MsgBox("Cannot Merge " & AddFileCounter & " file")
        End If
    End Sub
    ''' <summary>
    ''' Picks the split output folder. Only the text box changes, and cancelling leaves it as it
    ''' was.
    ''' </summary>
    Private Sub btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowse.Click
        Dim Bbrowse As New BrowseForFolder
        With Bbrowse
            .Description = "Please select a distination folder:"
            .StartPath = BrowseForFolder.Locations.MyComputer
            .Style = BrowseForFolder.Styles.RestrictToFilesystem
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtDestination.Text = Bbrowse.Path
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads a new split source. It resets the split fields, derives the name and folder, reads the
    ''' page count, resets the preview tabs and enables the buttons by page count. Any failure, such
    ''' as an unreadable PDF, goes to the Catch. The Catch blanks the source box and disables both
    ''' split buttons.
    ''' </summary>
    Private Sub btnBrowseFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFile.Click
        Dim pdfDoc As WebSupergoo.ABCpdf4.Doc
        Try
            pdfDoc = New WebSupergoo.ABCpdf4.Doc
            With OFD
                pdfDoc.Clear()
                .CheckFileExists = True
                .CheckPathExists = True
                .ValidateNames = True
                .DereferenceLinks = True
                .Title = SelectFileTitle
                .Filter = "PDF files (*.pdf)|*.pdf"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtpage.Text = ""
                    txtpagerange.Text = ""
                    txtbasefile.Text = ""
                    txtDestination.Text = ""
                    btnSplit.Enabled = True
                    btnSplview.Enabled = True
                    sourceFilePath = .FileName
                    txtFileName.Text = sourceFilePath
                    ' Takes the text after the last backslash (or the system's own separator) as the
                    ' name and removes it to get the folder. For example, "C:\docs\a.pdf" gives "a.pdf"
                    ' and "C:\docs\".
                    Dim sfArray() As String = sourceFilePath.Split("\"c, System.IO.Path.DirectorySeparatorChar)
                    sourceFileName = sfArray(sfArray.GetUpperBound(0))
                    InitDestDerectory = sourceFilePath.Replace(sourceFileName, "")

                    ' Read is where an unreadable file throws. Control then reaches the Catch with
                    ' the text fields already cleared.
                    pdfDoc.Read(sourceFilePath)
                    totalPage = pdfDoc.PageCount
                    pdfDoc.Clear()
                    pdfDoc = Nothing

                    ' If result tabs remain from an earlier Split and View, removePreFile drops
                    ' them and tab 0 is renamed. Otherwise the single tab is replaced by one
                    ' titled with the new name.
                    If TabPDFPreview.TabCount > 1 Then
                        removePreFile()
                        TabPDFPreview.TabPages.Item(0).Text = sourceFileName
                    Else
                        TabPDFPreview.TabPages.RemoveAt(0)
                        TabPDFPreview.TabPages.Add(New TabPage(sourceFileName))
                    End If
                    showPreviewSplit(sourceFilePath)
                    txtbasefile.Text = ""
                    txtDestination.Text = InitDestDerectory
                    ' Tab changes stop navigating until a new Split and View run sets this again.
                    splitAndView = False
                    chkusername.Checked = False
                    ' A single-page file disables both buttons and shows the message. Otherwise Split
                    ' and View stays enabled only when IsARInstalled is true.
                    If totalPage = 1 Then
                        btnSplit.Enabled = False
                        btnSplview.Enabled = False
                        MsgBox(fileContailOnePageErr, , "Message")

                    Else
                        btnSplit.Enabled = True
                        If PdfCommon.IsARInstalled = True Then
                            btnSplview.Enabled = True
                        Else
                            btnSplview.Enabled = False
                        End If
                    End If
                End If

            End With
        Catch ex As Exception
            txtFileName.Text = ""
            btnSplit.Enabled = False
            btnSplview.Enabled = False
            MsgBox(ex.Message, , "Message")
        End Try
    End Sub

    ''' <summary>
    ''' After checkTextFields passes, strips ".pdf" from the base name and runs the split mode
    ''' chosen by splitpageRange. Base "report.pdf" becomes "report". Replace matches
    ''' case-sensitively here, so ".PDF" stays. Both split buttons then stay disabled until another
    ''' source is browsed.
    ''' </summary>
    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        If checkTextFields() = True Then
            Dim splitter As clsSplit = New clsSplit
            Dim newFileName As String
            newFileName = Replace(txtbasefile.Text, ".pdf", "")
            btncancel.Enabled = False
            If splitpageRange = True Then
                splitter.splitAndMerge(txtpagerange.Text, sourceFilePath, txtDestination.Text, newFileName)

            Else
                ' CInt runs only after checkTextFields has confirmed that txtpage is numeric and
                ' not above totalPage.
                splitter.splitByNPages(sourceFilePath, txtDestination.Text, newFileName, CInt(txtpage.Text))
            End If

            btnSplit.Enabled = False
            btnSplview.Enabled = False
            btncancel.Enabled = True

        End If
    End Sub


    ''' <summary>
    ''' Checking copies the source file name, extension included, into the base name. The split
    ''' handlers strip ".pdf" later.
    ''' </summary>
    Private Sub chkusername_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkusername.CheckedChanged
        If chkusername.Checked = True Then
            txtbasefile.Text = sourceFileName
        Else
            txtbasefile.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Selecting the source-folder option writes the source's folder back into txtDestination.
    ''' </summary>
    Private Sub rdosoucefolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdosoucefolder.CheckedChanged
        If rdosoucefolder.Checked = True Then
            txtDestination.Text = InitDestDerectory
        End If
    End Sub

    ''' <summary>
    ''' Runs when this option becomes unchecked and then also restores the source folder.
    ''' </summary>
    Private Sub rdoinfolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoinfolder.CheckedChanged
        If rdoinfolder.Checked = False Then

            txtDestination.Text = InitDestDerectory
        End If
    End Sub

    ''' <summary>
    ''' Checked enables the pages-per-file box, and unchecked enables the page-range box. Both boxes
    ''' are emptied either way, so a value left from the other mode never carries over.
    ''' </summary>
    Private Sub rdointofiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdointofiles.CheckedChanged
        If rdointofiles.Checked = True Then
            splitpageRange = False
            txtpage.Text = ""
            txtpage.Enabled = True
            txtpagerange.Text = ""
            txtpagerange.Enabled = False

        Else
            splitpageRange = True
            txtpage.Text = ""
            txtpage.Enabled = False
            txtpagerange.Text = ""
            txtpagerange.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Sets the same flag as rdointofiles_CheckedChanged. Either handler leaves splitpageRange
    ''' matching the option that is checked.
    ''' </summary>
    Private Sub rdopagerng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdopagerng.CheckedChanged
        If rdopagerng.Checked = True Then
            splitpageRange = True

        Else

            splitpageRange = False

        End If
    End Sub
    ''' <summary>
    ''' Runs each time the form regains focus, including after the edit dialog closes. The Split and
    ''' View button state and the file list are brought up to date then.
    ''' </summary>
    Private Sub Form1_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If PdfCommon.IsARInstalled = True Then
            btnSplview.Enabled = True
        Else
            btnSplview.Enabled = False
        End If
        refreshList()
    End Sub

    ''' <summary>
    ''' Swaps all four PdfCommon values of the selected slot with the slot above, rebuilds the list
    ''' and reselects the moved entry. Moving row 2 up swaps slots 2 and 1, then selects row 1. Row
    ''' 0 does nothing.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click

        If lstFiles.SelectedItems.Count = 0 Then
            MessageBox.Show("Select item to move", "Select Item", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim indexNext As Integer = lstFiles.SelectedItems(0).Index
        Dim indexCurrent As Integer = lstFiles.SelectedItems(0).Index
        Dim otherPageFrom, otherPageTo, otherTotalPages As Integer
        Dim otherFileName As String
        If indexNext > 0 And lstFiles.SelectedItems(0).Index > 0 Then

            indexNext -= 1
            otherPageFrom = PdfCommon.pageFrom(indexNext)
            otherPageTo = PdfCommon.pageTo(indexNext)
            otherTotalPages = PdfCommon.totalPages(indexNext)
            otherFileName = PdfCommon.filename(indexNext)

            PdfCommon.pageFrom(indexNext) = PdfCommon.pageFrom(indexCurrent)
            PdfCommon.pageTo(indexNext) = PdfCommon.pageTo(indexCurrent)
            PdfCommon.totalPages(indexNext) = PdfCommon.totalPages(indexCurrent)
            PdfCommon.filename(indexNext) = PdfCommon.filename(indexCurrent)

            PdfCommon.pageFrom(indexCurrent) = otherPageFrom
            PdfCommon.pageTo(indexCurrent) = otherPageTo
            PdfCommon.totalPages(indexCurrent) = otherTotalPages
            PdfCommon.filename(indexCurrent) = otherFileName

            refreshList()
            ' refreshList cleared the list, so the moved row is selected again and scrolled into
            ' view.
            lstFiles.Items(indexNext).Selected = True
            lstFiles.Items.Item(indexNext).EnsureVisible()
        End If

    End Sub

    ''' <summary>
    ''' Mirror of btnMoveUp_Click that swaps with the slot below. AddFileCounter - 1 is the last
    ''' used slot, so with three files row 1 swaps with row 2 while row 2 stays put.
    ''' </summary>
    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        If lstFiles.SelectedItems.Count = 0 Then
            MessageBox.Show("Select item to move", "Select Item", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim indexNext As Integer = lstFiles.SelectedItems(0).Index
        Dim indexCurrent As Integer = lstFiles.SelectedItems(0).Index
        Dim otherPageFrom, otherPageTo, otherTotalPages As Integer
        Dim otherFileName As String
        If indexNext < AddFileCounter - 1 And lstFiles.SelectedItems(0).Index >= 0 Then

            indexNext += 1
            otherPageFrom = PdfCommon.pageFrom(indexNext)
            otherPageTo = PdfCommon.pageTo(indexNext)
            otherTotalPages = PdfCommon.totalPages(indexNext)
            otherFileName = PdfCommon.filename(indexNext)

            PdfCommon.pageFrom(indexNext) = PdfCommon.pageFrom(indexCurrent)
            PdfCommon.pageTo(indexNext) = PdfCommon.pageTo(indexCurrent)
            PdfCommon.totalPages(indexNext) = PdfCommon.totalPages(indexCurrent)
            PdfCommon.filename(indexNext) = PdfCommon.filename(indexCurrent)

            PdfCommon.pageFrom(indexCurrent) = otherPageFrom
            PdfCommon.pageTo(indexCurrent) = otherPageTo
            PdfCommon.totalPages(indexCurrent) = otherTotalPages
            PdfCommon.filename(indexCurrent) = otherFileName
            refreshList()
            lstFiles.Items(indexNext).Selected = True
            lstFiles.Items.Item(indexNext).EnsureVisible()
        End If
    End Sub

    ''' <summary>
    ''' Adds every *.pdf directly inside the chosen folder, not its subfolders. Full paths are built
    ''' and passed to loadList, which drops unreadable files.
    ''' </summary>
    Private Sub btnAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFolder.Click
        Dim Bbrowse As New BrowseForFolder
        With Bbrowse
            .Description = "Please select a folder:"
            .StartPath = BrowseForFolder.Locations.MyComputer
            .Style = BrowseForFolder.Styles.RestrictToFilesystem
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim selectedPath As String = Bbrowse.Path
                Dim dirInfo As New DirectoryInfo(selectedPath)
                Dim files() As FileInfo = dirInfo.GetFiles("*.pdf")
                ' An empty folder gives a zero-length array here, and loadList then adds nothing.
                Dim absoluteFilenames(files.Length - 1) As String
                Dim i As Integer
                For i = 0 To files.Length - 1
                    absoluteFilenames(i) = selectedPath & "\" & files(i).Name
                Next
                loadList(absoluteFilenames)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Discards any key that is neither a digit nor a control character, so the pages box takes
    ''' digits while Backspace still works.
    ''' </summary>
    Private Sub txtpage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpage.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Checks fields in a fixed order and stops at the first problem, showing a message and
    ''' focusing that field. Base name, source and destination come first. Then, by mode, the page
    ''' count must be present, numeric and not above totalPage, or the range must be non-empty.
    ''' Returns True only when nothing failed.
    ''' </summary>
    Private Function checkTextFields() As Boolean
        Dim retV As Boolean = True
        Try

            If txtbasefile.Text.Trim = "" Then
                MsgBox("Destination File name not Choosen")
                txtbasefile.Focus()
                retV = False
            ElseIf txtFileName.Text.Trim = "" Then
                MsgBox("Source File not selected")
                btnBrowseFile.Focus()
                retV = False
            ElseIf txtDestination.Text.Trim = "" Then
                MsgBox("Output Directory not selected")
                btnbrowse.Focus()
                retV = False
            ElseIf splitpageRange = False Then
                ' Val reads leading digits, so empty text gives 0, passes this test and is caught
                ' by the empty check next. With totalPage 10, "12" fails here.
                If Val(txtpage.Text) > totalPage Then
                    MsgBox("Split By page bigger than Total pages")
                    txtpage.Text = ""
                    txtpage.Focus()
                    retV = False
                ElseIf txtpage.Text.Trim = "" Then
                    MsgBox("Split By page not selected")
                    txtpage.Text = ""
                    txtpage.Focus()
                    retV = False
                ElseIf IsNumeric(txtpage.Text) = False Then
                    MsgBox("Split By page should be numeric")
                    txtpage.Text = ""
                    txtpage.Focus()
                    retV = False
                End If
            ElseIf splitpageRange = True AndAlso txtpagerange.Text.Trim = "" Then
                MsgBox("No Page Range field ")
                txtpagerange.Focus()
                retV = False
            End If
        Catch ex As Exception
        End Try
        Return retV
    End Function

    ''' <summary>
    ''' Blanks the selected slot and lets refreshList close the gap, then lowers AddFileCounter. The
    ''' row above is then selected. Removing row 0 makes index -1 throw, which the empty Catch
    ''' absorbs, leaving nothing selected.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstFiles.SelectedItems.Count = 0 Then
            MessageBox.Show("Select item to remove", "Select Item", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim index As Integer = lstFiles.SelectedItems(0).Index
        If index > -1 Then
            PdfCommon.filename(index) = ""
            refreshList()
            AddFileCounter -= 1
            Try
                lstFiles.Items(index - 1).Selected = True
                lstFiles.Items.Item(index - 1).EnsureVisible()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' After Split and View, tab 0 shows the source and tab k shows PdfCommon.splitFilePath(k - 1),
    ''' so tab 2 shows entry 1. Navigation errors are ignored.
    ''' </summary>
    Private Sub TabPDFPreview_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPDFPreview.SelectedIndexChanged
        Try
            If splitAndView = True Then
                If TabPDFPreview.SelectedIndex = 0 Then
                    pdfPreview.Navigate(sourceFilePath)
                Else
                    Dim showfile As String = PdfCommon.splitFilePath(TabPDFPreview.SelectedIndex - 1)
                    pdfPreview.Navigate(showfile)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs the same split as btnSplit_Click. When previews are on, it then adds one tab after the
    ''' source tab for each non-empty name in PdfCommon.splitFileNames and previews the first
    ''' result. splitAndView is set last, after the tabs exist.
    ''' </summary>
    Private Sub btnSplview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplview.Click
        If checkTextFields() = True Then
            Dim splitter As clsSplit = New clsSplit
            Dim newFileName As String
            newFileName = Replace(txtbasefile.Text, ".pdf", "")
            btncancel.Enabled = False
            If splitpageRange = True Then
                splitter.splitAndMerge(txtpagerange.Text, sourceFilePath, txtDestination.Text, newFileName)

            Else
                splitter.splitByNPages(sourceFilePath, txtDestination.Text, newFileName, CInt(txtpage.Text))
            End If

            btnSplit.Enabled = False
            btnSplview.Enabled = False
            If PdfCommon.showPreview = True Then
                Dim iCount As Integer
                For iCount = 0 To PdfCommon.splitFileNames.GetUpperBound(0)
                    If PdfCommon.splitFileNames(iCount) <> "" Then
                        Dim tabPDFPre As New TabPage(PdfCommon.splitFileNames(iCount))
                        ' Tabs are added in array order, right after tab 0.
                        TabPDFPreview.Controls.Add(tabPDFPre)
                    End If
                Next
                showPreviewSplit(PdfCommon.splitFilePath(0))

            End If
            btncancel.Enabled = True
            splitAndView = True

        End If
    End Sub
    ''' <summary>
    ''' Clears splitFileNames so the next Split and View adds only its own tabs, and removes those
    ''' result tabs, which all sit behind the source tab at index 0.
    ''' </summary>
    Private Sub removePreFile()
        ' Always removes at index 1. Each removal shifts the next result tab into that position,
        ' so one removal per non-empty name clears them all.
        Dim preTabPage As Integer = 1
        Dim iCount As Integer
        For iCount = 0 To PdfCommon.splitFileNames.GetUpperBound(0)
            If PdfCommon.splitFileNames(iCount) <> "" Then
                Try
                    TabPDFPreview.TabPages.RemoveAt(preTabPage)
                Catch ex As Exception
                End Try
                PdfCommon.splitFileNames(iCount) = ""
            End If

        Next
    End Sub

    ''' <summary>
    ''' Previews the clicked entry's file from its slot, since the row index equals the slot index.
    ''' </summary>
    Private Sub lstFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFiles.Click
        If lstFiles.SelectedItems.Count > 0 Then
            If lstFiles.SelectedItems(0).Index >= 0 Then
                showPreviewMerge(PdfCommon.filename(lstFiles.SelectedItems(0).Index))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Page shown in place of a file when IsARInstalled is false.
    ''' </summary>
    Dim AcReaderNotInstalled As String = System.Windows.Forms.Application.StartupPath & "\NA.htm"
    ''' <summary>
    ''' Page shown when PdfCommon.showPreview is false.
    ''' </summary>
    Dim NoPreviewPage As String = System.Windows.Forms.Application.StartupPath & "\NP.htm"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstFiles.Items.Clear()
        lstFiles.Refresh()

        WebSupergoo.ABCpdf4.XSettings.License = "YOUR-ABCPDF-LICENSE-KEY"

        ' TabMerge is hidden at load, and nothing in this form shows it again.
        TabMerge.Visible = False
    End Sub

    ''' <summary>
    ''' Picks one of three targets for the merge preview. It shows the file itself when previews are
    ''' on and IsARInstalled is true. It shows the NA page when that flag is false and the NP page
    ''' when previews are off.
    ''' </summary>
    Public Sub showPreviewMerge(ByVal filename As String)
        If PdfCommon.showPreview = True Then
            If PdfCommon.IsARInstalled = True Then
                AxWebMergePrev.Navigate(filename)
            Else
                AxWebMergePrev.Navigate(AcReaderNotInstalled)
            End If
        Else
            AxWebMergePrev.Navigate(NoPreviewPage)
        End If
    End Sub
    ''' <summary>
    ''' Makes the same three-way choice as showPreviewMerge for the split preview. The difference is
    ''' that with Radioinside unchecked, Process.Start opens the file with the program the shell
    ''' associates with it. Any error is swallowed.
    ''' </summary>
    Public Sub showPreviewSplit(ByVal previewFilename As String)
        Try
            pdfPreview.Visible = True
            If PdfCommon.showPreview = True Then
                If PdfCommon.IsARInstalled = True Then
                    If Radioinside.Checked = True Then
                        pdfPreview.Navigate(previewFilename)
                    Else
                        System.Diagnostics.Process.Start(previewFilename)
                    End If
                Else
                    pdfPreview.Navigate(AcReaderNotInstalled)
                End If
            Else
                pdfPreview.Navigate(NoPreviewPage)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the split inputs only; sourceFilePath, totalPage and the preview stay as they were.
    ''' If chkusername was checked, unchecking it also empties the base name through its handler.
    ''' </summary>
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        txtbasefile.Text = ""
        txtpage.Text = ""
        txtpagerange.Text = ""
        txtDestination.Text = ""
        txtbasefile.Text = ""
        txtFileName.Text = ""
        chkusername.Checked = False
    End Sub
    ''' <summary>
    ''' Resets every slot of the PdfCommon arrays, 0 to MAXID. AddFileCounter then returns to zero
    ''' so adding starts at slot 0.
    ''' </summary>
    Private Sub btnCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel2.Click
        Dim indx As Integer
        For indx = 0 To PdfCommon.MAXID
            PdfCommon.filename(indx) = ""
            PdfCommon.totalPages(indx) = 0
            PdfCommon.pageFrom(indx) = 0
            PdfCommon.pageTo(indx) = 0

        Next
        lstFiles.Items.Clear()
        AddFileCounter = 0
        refreshList()

    End Sub

    ''' <summary>
    ''' Disposes the form once it has closed.
    ''' </summary>
    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dispose(True)
    End Sub

    Private Sub TabSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabSplit.Click

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
