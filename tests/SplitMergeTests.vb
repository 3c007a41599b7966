Imports System.IO

''' <summary>
''' Each test clears PdfCommon.splitFileNames first, as PreviewTests does, since the array outlives
''' the forms.
''' </summary>
Public Class SplitMergeTests
    Public Sub New()
        Array.Clear(PdfCommon.splitFileNames, 0, PdfCommon.splitFileNames.Length)
    End Sub

    <Fact>
    Public Sub SplitIntoFilesOfNPages()
        Dim dir = Folder(), form = SplitForm(MakePdf(Path.Combine(dir, "source.pdf"), 10))
        form.txtbasefile.Text = "report"
        ' Ten pages at 4 per file: report_1 and report_2 get four pages each and report_3 the 2
        ' left over, with files counted from 1.
        form.txtpage.Text = "4"
        Assert.Equal({"File processing complete successfully."}, Run(Sub() form.btnSplit.PerformClick()))
        Assert.Equal({1, 2, 3, 4}, PageNumbers(Path.Combine(dir, "report_1.pdf")))
        Assert.Equal({5, 6, 7, 8}, PageNumbers(Path.Combine(dir, "report_2.pdf")))
        Assert.Equal({9, 10}, PageNumbers(Path.Combine(dir, "report_3.pdf")))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub SplitByPageRanges()
        Dim dir = Folder(), form = SplitForm(MakePdf(Path.Combine(dir, "source.pdf"), 10))
        ' With chkusername checked and no base name typed, the files take the source's name and
        ' are counted from 0.
        form.chkusername.Checked = True
        form.rdopagerng.Checked = True
        ' A semicolon starts a new file and a comma joins parts of one file: 7-9odd keeps 7 and 9,
        ' 2-6even keeps 2, 4 and 6, and 9-7 runs backwards.
        form.txtpagerange.Text = "1-3,5;7-9odd;9-7;2-6even"
        Assert.Equal({"File processing complete successfully."}, Run(Sub() form.btnSplit.PerformClick()))
        Assert.Equal({1, 2, 3, 5}, PageNumbers(Path.Combine(dir, "source_0.pdf")))
        Assert.Equal({7, 9}, PageNumbers(Path.Combine(dir, "source_1.pdf")))
        Assert.Equal({9, 8, 7}, PageNumbers(Path.Combine(dir, "source_2.pdf")))
        Assert.Equal({2, 4, 6}, PageNumbers(Path.Combine(dir, "source_3.pdf")))
        ' No file matching temp*.pdf may remain in the working directory once the ranges are
        ' written.
        Assert.Empty(Directory.GetFiles(".", "temp*.pdf"))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub MergeEditedAndReorderedFiles()
        Dim dir = Folder(), merged = Path.Combine(dir, "merged.pdf")
        Dim form As New Form1
        form.Show()
        form.TabControl.SelectedTab = form.TabMerge
        form.btnCancel2.PerformClick()
        ' The third argument numbers the pages, so a holds 1-3, b 11-14 and c 21-22, and each
        ' output page can be traced back to its file.
        Dim a = MakePdf(Path.Combine(dir, "a.pdf"), 3, 1), b = MakePdf(Path.Combine(dir, "b.pdf"), 4, 11)
        MakePdf(Path.Combine(dir, "c.pdf"), 2, 21)
        File.WriteAllText(Path.Combine(dir, "bad.pdf"), "not a PDF")
        ' One selection, added last name first: the unreadable file comes between the others.
        Dim selection = String.Join(" ", {"c", "bad", "b", "a"}.Select(Function(n) """" & Path.Combine(dir, n & ".pdf") & """"))
        Run(Sub() form.btnAddFiles.PerformClick(), ChooseFile(selection))
        form.refreshList()
        ' The unreadable file is left out, and the merged result below shows the other three
        ' listed as a, b, c, whatever order they were typed in.
        Assert.Equal(3, form.lstFiles.Items.Count)
        form.lstFiles.Items(1).Selected = True
        Run(Sub() form.btnEdit.PerformClick(),
            Sub(edit)
                Dim options = CType(edit, frmSelectMargeOpt)
                options.rdoPageRange.Checked = True
                options.txtstart.Text = "2"
                options.txtend.Text = "3"
                options.btnOk.PerformClick()
            End Sub)
        form.lstFiles.Items(2).Selected = True
        form.btnMoveUp.PerformClick()
        ' Moving c up carries b, with its 2-3 range, to the last row.
        Assert.Equal("(2-3/4)", form.lstFiles.Items(2).Text)
        Run(Sub() form.btnMerge.PerformClick(), ChooseFile(merged))
        ' All of a, then all of c, then b's pages 2 and 3, which read 12 and 13 because b's
        ' numbering starts at 11.
        Assert.Equal({1, 2, 3, 21, 22, 12, 13}, PageNumbers(merged))
        ' A direct call with start pages {2, 4} and end pages {3, 3}: a gives 2, 3, and b, going
        ' from 4 down to 3, gives 14, 13; merged.pdf is overwritten.
        Run(Sub() Call New clsSplit().Merge({a, b}, {2, 4}, {3, 3}, merged))
        Assert.Equal({2, 3, 14, 13}, PageNumbers(merged))
        form.Dispose()
    End Sub

    ''' <summary>The range syntax's error paths in clsSplit: each tells the user, or stops, as written.</summary>
    <Fact>
    Public Sub RangeMistakesAreReported()
        Dim dir = Folder(), source = MakePdf(Path.Combine(dir, "source.pdf"), 10), splitter As New clsSplit
        ' Part 2-3 is written as past_0, then 11-12 lies beyond page 10, so the message appears
        ' and no part after it is written.
        Assert.Equal({"Page range greater than number of pages in the document"},
                     Run(Sub() splitter.splitAndMerge("2-3;11-12", source, dir, "past")))
        Assert.Equal({2, 3}, PageNumbers(Path.Combine(dir, "past_0.pdf")))
        Assert.False(File.Exists(Path.Combine(dir, "past_1.pdf")))
        ' A range with a non-numeric end is reported and dropped, while the rest of the same file,
        ' page 5, is still written.
        Assert.Equal({"Input Error in page number", "File processing complete successfully."},
                     Run(Sub() splitter.splitAndMerge("4-x,5", source, dir, "text")))
        Assert.Equal({5}, PageNumbers(Path.Combine(dir, "text_0.pdf")))
        Assert.Equal({"Input Error in page number", "File processing complete successfully."},
                     Run(Sub() splitter.splitAndMerge("x-5,6", source, dir, "start")))
        Assert.Equal({6}, PageNumbers(Path.Combine(dir, "start_0.pdf")))
        ' A trailing semicolon ends the run without any message box, the success message included,
        ' yet the part before it is written.
        Assert.Empty(Run(Sub() splitter.splitAndMerge("6;", source, dir, "open")))
        Assert.Equal({6}, PageNumbers(Path.Combine(dir, "open_0.pdf")))
    End Sub

    ''' <summary>The checks in front of Split, Merge and Edit keep their messages.</summary>
    <Fact>
    Public Sub FormMistakesAreReported()
        Dim dir = Folder(), source = MakePdf(Path.Combine(dir, "source.pdf"), 10), form = SplitForm(source)
        form.txtpage.Text = "4"
        Assert.Equal({"Destination File name not Choosen"}, Run(Sub() form.btnSplit.PerformClick()))
        form.txtbasefile.Text = "report"
        form.txtpage.Text = "11"
        Assert.Equal({"Split By page bigger than Total pages"}, Run(Sub() form.btnSplit.PerformClick()))
        File.WriteAllText(Path.Combine(dir, "bad.pdf"), "not a PDF")
        ' A file that is not a PDF brings exactly one message and leaves Split disabled.
        Assert.Single(Run(Sub() form.btnBrowseFile.PerformClick(), ChooseFile(Path.Combine(dir, "bad.pdf"))))
        Assert.False(form.btnSplit.Enabled)
        form.TabControl.SelectedTab = form.TabMerge
        form.btnCancel2.PerformClick()
        Run(Sub() form.btnAddFiles.PerformClick(), ChooseFile(source))
        Assert.Equal({"Cannot Merge 1 file"}, Run(Sub() form.btnMerge.PerformClick()))
        form.lstFiles.Items(0).Selected = True
        Dim messages = Run(Sub() form.btnEdit.PerformClick(),
            Sub(edit)
                Dim options = CType(edit, frmSelectMargeOpt)
                options.rdoPageRange.Checked = True
                ' Start 12 exceeds the 10 pages; Ok leaves the dialog open with a message, so
                ' Cancel is what closes it.
                options.txtstart.Text = "12"
                options.btnOk.PerformClick()
                options.btnCancel.PerformClick()
            End Sub)
        Assert.Equal({"Start page cannot bigger then total Pages"}, messages)
        ' A range of 2-10 is saved, then All Pages is picked in a second edit.
        For Each allPages In {False, True}
            form.lstFiles.Items(0).Selected = True
            Run(Sub() form.btnEdit.PerformClick(),
                Sub(edit)
                    Dim options = CType(edit, frmSelectMargeOpt)
                    options.rdoPageRange.Checked = True
                    options.txtstart.Text = "2"
                    options.rdoAllpage.Checked = allPages
                    options.btnOk.PerformClick()
                End Sub)
        Next
        ' In the second edit, All Pages replaces the saved 2-10 with 1-10.
        Assert.Equal("(1-10/10)", form.lstFiles.Items(0).Text)
        Using options As New frmSelectMargeOpt
            options.Show()
            ' A new options dialog, not opened through Edit, shows the source's 10 pages as its
            ' total.
            Assert.Equal("Total Pages :10", options.lblTotpagecount.Text)
        End Using
        form.Dispose()
    End Sub
End Class
