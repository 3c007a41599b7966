''' <summary>
''' Splits pages out of PDF files with ABCpdf and merges the pieces into new PDFs, reporting
''' progress and errors through message boxes. The private split routines each read a source file,
''' copy a chosen set of pages onto fresh pages of a new document and save it. The public routines
''' write temporary temp&lt;n&gt;.pdf files with them and hand that list to mergeFiles, which joins
''' the files into one output and then deletes them. splitAndMerge is driven by a text page
''' specification, and Merge by parallel file and page-range arrays. splitByNPages cuts a file into
''' fixed-size chunks directly, and it and splitAndMerge record saved names and paths in the shared
''' PdfCommon.splitFileNames and splitFilePath arrays.
''' </summary>
Public Class clsSplit
#Region "Local Variable"
#Region "constant"
    Private Const fileSeparator As String = ";" 'used for separting files in files collection string
    Private Const pageSeparator As String = "," 'used for sepratin page Numbers
    Private Const pageRangeIndecator As String = "-" 'used for separting page range
    ''' <summary>
    ''' Matched with IndexOf on the end of a range, so "2-9odd" selects odd pages, while any other
    ''' non-numeric end is treated as even.
    ''' </summary>
    Private Const oddSign As String = "odd" ' used for odd page indecatore
    Private Const evenSign As String = "even" ' used for even page indecatore
    Private Const pageNumError As String = "Input Error in page number"
#End Region

#End Region

#Region "Split Functions"

#Region "Normal Split"
    ''' <summary>
    ''' Copies pages firstPage through lastPage in ascending order by scanning every source page and
    ''' keeping those in range. A lastPage beyond the document therefore just stops at the final
    ''' page, and no out-of-range page number ever reaches AddImageDoc.
    ''' </summary>
    Private Sub normalSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)
        Dim i As Integer
        Dim pageNum As Integer
        Dim theFinalDoc As WebSupergoo.ABCpdf4.Doc
        Dim theDoc As WebSupergoo.ABCpdf4.Doc = New WebSupergoo.ABCpdf4.Doc

        theDoc.Read(PDFSourceFile)

        pageNum = theDoc.PageCount
        theFinalDoc = New WebSupergoo.ABCpdf4.Doc
        ' The new document takes the source's MediaBox, and Rect is set to the same box because
        ' AddImageDoc draws into the current Rect, so each copied page fills the whole new page.
        theFinalDoc.MediaBox.String = theDoc.MediaBox.String
        theFinalDoc.Rect.String = theDoc.MediaBox.String
        For i = 1 To pageNum
            If i >= firstPage And i <= lastPage Then
                ' AddPage returns the new page ID, which must be made current before AddImageDoc
                ' so the image lands on that page and not on the previous one.
                theFinalDoc.Page = theFinalDoc.AddPage
                theFinalDoc.AddImageDoc(theDoc, i, Nothing)
            End If
        Next
        theFinalDoc.Save(PDFDestinationFile)
        theFinalDoc.Clear()
        theDoc.Clear()
        theFinalDoc = Nothing
        theDoc = Nothing
    End Sub
#End Region

#Region "Reverse Split"

    ''' <summary>
    ''' Copies pages in descending order from firstPage down to lastPage. For example, firstPage 7
    ''' and lastPage 2 give pages 7, 6, 5, 4, 3, 2.
    ''' </summary>
    Private Sub reverseSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)
        Dim j As Integer
        Dim pageNum As Integer
        Dim theFinalDoc As WebSupergoo.ABCpdf4.Doc
        Dim theDoc As WebSupergoo.ABCpdf4.Doc = New WebSupergoo.ABCpdf4.Doc

        theDoc.Read(PDFSourceFile)

        pageNum = theDoc.PageCount
        theFinalDoc = New WebSupergoo.ABCpdf4.Doc
        theFinalDoc.MediaBox.String = theDoc.MediaBox.String
        theFinalDoc.Rect.String = theDoc.MediaBox.String
        ' Only the start is checked because it is the highest page read. When it is past the end
        ' nothing is saved, so no file exists under the temp name and mergeFiles leaves that entry
        ' out when its Read fails.
        If firstPage > pageNum Then
            MessageBox.Show("Page range greater than number of pages in the document")
            theFinalDoc.Clear()
            theDoc.Clear()
            Exit Sub
        End If
        For j = firstPage To lastPage Step -1
            theFinalDoc.Page = theFinalDoc.AddPage
            theFinalDoc.AddImageDoc(theDoc, j, Nothing)
        Next
        theFinalDoc.Save(PDFDestinationFile)
        theFinalDoc.Clear()
        theDoc.Clear()
        theFinalDoc = Nothing
        theDoc = Nothing
    End Sub
#End Region

#Region "Even Split"
    ''' <summary>
    ''' Same scan as normalSplit with an extra parity test. For example, firstPage 3 and lastPage 10
    ''' give pages 4, 6, 8, 10; the bounds themselves need not be even.
    ''' </summary>
    Private Sub evenSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)
        Dim i As Integer
        Dim pageNum As Integer
        Dim theFinalDoc As WebSupergoo.ABCpdf4.Doc
        Dim theDoc As WebSupergoo.ABCpdf4.Doc = New WebSupergoo.ABCpdf4.Doc

        theDoc.Read(PDFSourceFile)
        pageNum = theDoc.PageCount
        theFinalDoc = New WebSupergoo.ABCpdf4.Doc
        theFinalDoc.MediaBox.String = theDoc.MediaBox.String
        theFinalDoc.Rect.String = theDoc.MediaBox.String
        For i = 1 To pageNum
            If i >= firstPage And i <= lastPage AndAlso i Mod 2 = 0 Then
                theFinalDoc.Page = theFinalDoc.AddPage
                theFinalDoc.AddImageDoc(theDoc, i, Nothing)
            End If
        Next
        theFinalDoc.Save(PDFDestinationFile)
        theFinalDoc.Clear()
        theDoc.Clear()
    End Sub
#End Region

#Region "Odd Split"
    ''' <summary>
    ''' Mirror of evenSplit that keeps odd page numbers. For example, bounds 2 to 9 give pages 3, 5,
    ''' 7, 9.
    ''' </summary>
    Private Sub oddSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)
        Dim i As Integer
        Dim pageNum As Integer
        Dim theFinalDoc As WebSupergoo.ABCpdf4.Doc
        Dim theDoc As WebSupergoo.ABCpdf4.Doc = New WebSupergoo.ABCpdf4.Doc

        theDoc.Read(PDFSourceFile)
        pageNum = theDoc.PageCount
        theFinalDoc = New WebSupergoo.ABCpdf4.Doc
        theFinalDoc.MediaBox.String = theDoc.MediaBox.String
        theFinalDoc.Rect.String = theDoc.MediaBox.String
        For i = 1 To pageNum
            If i >= firstPage And i <= lastPage AndAlso i Mod 2 = 1 Then
                theFinalDoc.Page = theFinalDoc.AddPage
                theFinalDoc.AddImageDoc(theDoc, i, Nothing)
            End If
        Next
        theFinalDoc.Save(PDFDestinationFile)
        theFinalDoc.Clear()
        theDoc.Clear()
        theFinalDoc = Nothing
        theDoc = Nothing
    End Sub
#End Region

#Region "Single Page Split"
    ''' <summary>
    ''' Copies one page. The loop visits every page, but a page is only added when i equals PageNo,
    ''' so a PageNo below 1 adds no page.
    ''' </summary>
    Private Sub singlePageSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal PageNo As Integer)
        Dim i As Integer
        Dim pageNum As Integer
        Dim theFinalDoc As WebSupergoo.ABCpdf4.Doc
        Dim theDoc As WebSupergoo.ABCpdf4.Doc = New WebSupergoo.ABCpdf4.Doc

        theDoc.Read(PDFSourceFile)
        pageNum = theDoc.PageCount
        ' Returns before the output document is created, so no file is written under the caller's
        ' temp name and mergeFiles skips that entry.
        If PageNo > pageNum Then
            MessageBox.Show("Warning: Page range greater than number of pages in the document")
            Exit Sub
        End If
        theFinalDoc = New WebSupergoo.ABCpdf4.Doc
        theFinalDoc.MediaBox.String = theDoc.MediaBox.String
        theFinalDoc.Rect.String = theDoc.MediaBox.String

        For i = 1 To pageNum
            If i = PageNo Then
                theFinalDoc.Page = theFinalDoc.AddPage
                theFinalDoc.AddImageDoc(theDoc, i, Nothing)
            End If
        Next

        theFinalDoc.Save(PDFDestinationFile)
        theFinalDoc.Clear()
        theDoc.Clear()
        theFinalDoc = Nothing
        theDoc = Nothing

    End Sub
#End Region

#Region "Split By N Pages"
    ''' <summary>
    ''' Cuts the source into consecutive chunks of PageN pages, saved as DestPDFFileName_1.pdf,
    ''' _2.pdf and so on. For example, 10 pages with PageN 4 give _1 (pages 1-4), _2 (5-8) and _3
    ''' (9-10). Since pageNo is at least 1 when compared, a PageN of 0 or less never matches, and
    ''' every page ends up in _1.pdf.
    ''' </summary>
    Public Sub splitByNPages(ByVal PDFSourceFile As String, ByVal PDFDestinationPath As String, ByVal DestPDFFileName As String, ByVal PageN As Integer)
        Dim splitNo As Integer
        Dim i As Integer
        Dim pageNo As Integer
        Dim filePath As String
        Dim pageNum As Integer
        Dim theFinalDoc As WebSupergoo.ABCpdf4.Doc
        Dim theDoc As WebSupergoo.ABCpdf4.Doc = New WebSupergoo.ABCpdf4.Doc

        theDoc.Read(PDFSourceFile)
        pageNum = theDoc.PageCount
        theFinalDoc = New WebSupergoo.ABCpdf4.Doc
        theFinalDoc.MediaBox.String = theDoc.MediaBox.String
        theFinalDoc.Rect.String = theDoc.MediaBox.String

        'for reset page counter on ending page to be splited
        For i = 1 To pageNum
            ' pageNo counts the pages in the current chunk and is reset after each save. It starts
            ' at 0 because VB initialises Integer locals.
            pageNo = pageNo + 1
            theFinalDoc.Page = theFinalDoc.AddPage
            theFinalDoc.AddImageDoc(theDoc, i, Nothing)
            If pageNo = PageN Then
                splitNo = splitNo + 1
                ' Replace collapses the doubled backslash produced when PDFDestinationPath already
                ' ends in one. For example, "C:\out\" gives "C:\out\name_1.pdf".
                filePath = Replace(PDFDestinationPath & "\" & DestPDFFileName & "_" & splitNo & ".pdf", "\\", "\")
                ' Chunk names are 1-based but the PdfCommon arrays are 0-based, hence splitNo - 1.
                ' The arrays need at least as many slots as there are chunks.
                PdfCommon.splitFileNames(splitNo - 1) = DestPDFFileName & "_" & splitNo & ".pdf"
                PdfCommon.splitFilePath(splitNo - 1) = filePath
                theFinalDoc.Save(filePath)
                ' Clear empties theFinalDoc so the same object collects the next chunk.
                theFinalDoc.Clear()
                pageNo = 0
            End If
        Next
        'for put the rest of pages if its there is pages left
        If pageNo <> 0 Then
            ' The leftover chunk takes the next number, splitNo + 1, and the next array slot,
            ' splitNo. When pageNum is an exact multiple of PageN, pageNo is 0 here and no extra
            ' file is written.
            filePath = Replace(PDFDestinationPath & "\" & DestPDFFileName & "_" & splitNo + 1 & ".pdf", "\\", "\")
            PdfCommon.splitFileNames(splitNo) = DestPDFFileName & "_" & splitNo + 1 & ".pdf"
            PdfCommon.splitFilePath(splitNo) = filePath
            theFinalDoc.Save(filePath)
        End If
        theFinalDoc.Clear()
        theDoc.Clear()
        theFinalDoc = Nothing
        theDoc = Nothing
        MsgBox("File processing complete successfully.")
    End Sub
#End Region

#End Region

#Region "Merge Functions"
    ''' <summary>
    ''' Appends each listed PDF in array order into one document, saves it to PDFDestinationFile,
    ''' then deletes every listed file that exists, so callers pass only temporary files. A Nothing
    ''' entry compares equal to "" in VB and is skipped too, which is how unused slots in the
    ''' MAXID-sized arrays drop out.
    ''' </summary>
    Private Sub mergeFiles(ByVal PDFSourceFiles As String(), ByVal PDFDestinationFile As String)
        Dim fileSystem As Object
        Dim i As Integer
        Dim theFinalDoc As WebSupergoo.ABCpdf4.Doc
        Dim theDoc As WebSupergoo.ABCpdf4.Doc = New WebSupergoo.ABCpdf4.Doc
        theFinalDoc = New WebSupergoo.ABCpdf4.Doc
        fileSystem = CreateObject("Scripting.FileSystemObject")
        Dim errorHandler As System.Exception

        'if there is a blanck page before start index skip of as we wana start at 0 instead of 1
        For i = 0 To PDFSourceFiles.GetUpperBound(0)
            If PDFSourceFiles(i) = "" Then
            Else
                Try
                    ' A missing or unreadable file throws inside the Try and that entry is
                    ' silently left out, for example a temp file never written because its split
                    ' returned early.
                    theDoc.Read(PDFSourceFiles(i))
                    theFinalDoc.MediaBox.String = theDoc.MediaBox.String
                    theFinalDoc.Rect.String = theDoc.MediaBox.String
                    theFinalDoc.Append(theDoc)
                    ' Clear lets the single theDoc object be reused to read the next file.
                    theDoc.Clear()
                Catch errorHandler
                End Try
            End If
        Next

        theFinalDoc.Save(PDFDestinationFile)
        theFinalDoc.Clear()
        theDoc.Clear()
        theFinalDoc = Nothing
        theDoc = Nothing
        For i = 0 To PDFSourceFiles.GetUpperBound(0)
            ' Deletion happens only after Save, so the inputs still exist if saving throws. True
            ' forces removal of read-only files.
            If fileSystem.FileExists(PDFSourceFiles(i)) Then fileSystem.DeleteFile(PDFSourceFiles(i), True)
        Next
        fileSystem = Nothing
    End Sub

#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Parses txtPageFileSeparator into one output per ;-part: each comma entry is split to
    ''' temp&lt;index&gt;.pdf, and the temp files are merged into destPDFFileName_&lt;n&gt;.pdf with
    ''' n counting from 0. For example, "1-3,5;9-2;2-10even" gives _0 with pages 1, 2, 3, 5, then _1
    ''' with 9 down to 2, then _2 with 2, 4, 6, 8, 10.
    ''' </summary>
    Public Sub splitAndMerge(ByVal txtPageFileSeparator As String, ByVal sourcePDFFile As String, ByVal desPDFFilePath As String, ByVal destPDFFileName As String)
        Dim singlePageFileSeparator As String()
        Dim pageSplitNo As String
        Dim theFile, pageNo As Integer
        Dim separatedPageNo As String
        Dim multiplePageFileSeparator As String()

        Dim theDoc As WebSupergoo.ABCpdf4.Doc = New WebSupergoo.ABCpdf4.Doc
        ' theDoc is read only to learn PageCount, which is used to validate start pages.
        theDoc.Read(sourcePDFFile)

        Dim theFilePath As String
        Dim theFileName() As String, rangeBounds As String()

        singlePageFileSeparator = txtPageFileSeparator.Split(fileSeparator)
        For theFile = 0 To singlePageFileSeparator.GetUpperBound(0)
            ' A fresh array is made for each output file, so temp names restart at temp0.pdf. Each
            ' comma entry uses the slot of its own index, and more than MAXID + 1 entries in one
            ' file would overflow it.
            theFileName = New String(PdfCommon.MAXID) {}
            multiplePageFileSeparator = singlePageFileSeparator(theFile).Split(pageSeparator)
            For pageNo = 0 To multiplePageFileSeparator.GetUpperBound(0)
                rangeBounds = multiplePageFileSeparator(pageNo).Split(pageRangeIndecator)
                ' An entry without "-" is a single page, so both bounds take the same text. With
                ' "-", only the first two parts are used, so "1-3-5" acts as "1-3".
                If rangeBounds.GetUpperBound(0) = 0 Then
                    pageSplitNo = rangeBounds(0)
                    separatedPageNo = pageSplitNo
                Else
                    pageSplitNo = rangeBounds(0)
                    separatedPageNo = rangeBounds(1)
                End If
                rangeBounds = Nothing
                ' An empty start, such as from a trailing ";" or "," or from "-5", leaves the
                ' routine at once. Outputs already merged stay written, the current part is not
                ' merged and no completion message appears.
                If pageSplitNo = "" Then
                    Exit Sub
                End If
                ' Only the start page is checked here. An end page past the document is cut short
                ' by normalSplit without notice. Val reads a start that is not a number as 0, so the
                ' split below fails inside its Try and reports pageNumError.
                If Val(pageSplitNo) > theDoc.PageCount Then
                    MessageBox.Show("Page range greater than number of pages in the document")
                    Exit Sub
                End If
                ' This is a plain string comparison, so "4" and "4-4" take the single-page path,
                ' but "4-04" reaches normalSplit with bounds 4 and 4.
                If pageSplitNo = separatedPageNo Then
                    Try
                        theFileName(pageNo) = "temp" & pageNo & ".pdf"
                        singlePageSplit(sourcePDFFile, theFileName(pageNo), pageSplitNo)
                    Catch errorHandler As System.Exception
                        MsgBox(pageNumError)
                    End Try
                Else
                    If IsNumeric(separatedPageNo) Then
                        ' Bounds are compared as numbers with CDbl and Val, not as text, so "10-9"
                        ' is reversed while "9-10" runs forward.
                        If CDbl(separatedPageNo) < Val(pageSplitNo) Then
                            Try
                                theFileName(pageNo) = "temp" & pageNo & ".pdf"
                                reverseSplit(sourcePDFFile, theFileName(pageNo), CInt(pageSplitNo), CInt(separatedPageNo))
                            Catch errorHandler As System.Exception
                                MsgBox(pageNumError)
                            End Try
                        Else
                            Try
                                theFileName(pageNo) = "temp" & pageNo & ".pdf"
                                normalSplit(sourcePDFFile, theFileName(pageNo), CInt(pageSplitNo), CInt(separatedPageNo))
                            Catch errorHandler As System.Exception
                                MsgBox(pageNumError)
                            End Try
                        End If
                    Else
                        ' A non-numeric end chooses the parity split, and the "odd" match is
                        ' case-sensitive. Anything without "odd" has "even" stripped and goes to
                        ' evenSplit, so "2-10even" becomes evenSplit 2 to 10, while "2-x" fails in
                        ' CInt and shows pageNumError.
                        If separatedPageNo.IndexOf(oddSign) = -1 Then
                            separatedPageNo = separatedPageNo.Replace(evenSign, "").Trim
                            Try
                                theFileName(pageNo) = "temp" & pageNo & ".pdf"
                                evenSplit(sourcePDFFile, theFileName(pageNo), CInt(pageSplitNo), CInt(separatedPageNo))
                            Catch errorHandler As System.Exception
                                MsgBox(pageNumError)
                            End Try
                        Else
                            separatedPageNo = separatedPageNo.Replace(oddSign, "").Trim
                            Try
                                theFileName(pageNo) = "temp" & pageNo & ".pdf"
                                oddSplit(sourcePDFFile, theFileName(pageNo), CInt(pageSplitNo), CInt(separatedPageNo))
                            Catch errorHandler As System.Exception
                                MsgBox(pageNumError)
                            End Try
                        End If
                    End If
                End If
            Next

            ' Output numbering here follows theFile from 0, unlike splitByNPages, which starts at
            ' 1. mergeFiles deletes this part's temp files once the merged file is saved.
            theFilePath = Replace(desPDFFilePath & "\" & destPDFFileName & "_" & theFile & ".pdf", "\\", "\")
            mergeFiles(theFileName, theFilePath)

            'Store the Saved File Names
            PdfCommon.splitFileNames(theFile) = destPDFFileName & "_" & theFile & ".pdf"
            PdfCommon.splitFilePath(theFile) = theFilePath

            theFileName = Nothing
        Next
        MsgBox("File processing complete successfully.")
    End Sub

    ''' <summary>
    ''' Copies pagesFrom(i) to pagesTo(i) of each filenames(i) into temp&lt;i&gt;.pdf and merges
    ''' them in index order into destPDFFileName. pagesFrom and pagesTo are parallel to filenames
    ''' and need at least as many elements. Unlike splitAndMerge, no start page is checked here and
    ''' the saved name is not recorded in PdfCommon.
    ''' </summary>
    Public Sub Merge(ByVal filenames() As String, ByVal pagesFrom() As Integer, ByVal pagesTo() As Integer, ByVal destPDFFileName As String)
        Dim i As Integer
        Dim theFileName(PdfCommon.MAXID) As String
        For i = 0 To filenames.GetUpperBound(0)
            ' An empty name leaves its slot Nothing, which mergeFiles skips, so gaps in filenames
            ' simply drop out of the result.
            If filenames(i) = "" Then
            Else
                theFileName(i) = "temp" & i & ".pdf"

                'if first page greater than last page its a reverse split
                If pagesFrom(i) > pagesTo(i) Then
                    reverseSplit(filenames(i), theFileName(i), pagesFrom(i), pagesTo(i))
                Else
                    ' Equal bounds also land here and copy that single page.
                    normalSplit(filenames(i), theFileName(i), pagesFrom(i), pagesTo(i))
                End If

            End If
        Next
        ' Only the temp names are passed, so mergeFiles deletes those and leaves the files in
        ' filenames untouched.
        mergeFiles(theFileName, destPDFFileName)
        theFileName = Nothing
        MsgBox("File processing complete successfully" & vbCrLf & "File Saved in :" & destPDFFileName & " ")


    End Sub
#End Region

End Class
