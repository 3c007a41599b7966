Imports System.IO

''' <summary>The previews, with the Reader stand-in present unless a test removes it.</summary>
Public Class PreviewTests
    Implements IDisposable

    ''' <summary>
    ''' PdfCommon.splitFileNames is kept outside any form, so each test starts by blanking every
    ''' slot; Array.Clear leaves the array's length as it is.
    ''' </summary>
    Public Sub New()
        Array.Clear(PdfCommon.splitFileNames, 0, PdfCommon.splitFileNames.Length)
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test, pass or fail, so the acroexch.document key and the preview
    ''' switch that PreviewShowsTheFileOrWhyNot turns off are back in place for the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ReaderInstalled(True)
        PdfCommon.showPreview = True
    End Sub

    <Fact>
    Public Sub SplitAndViewShowsEachPart()
        Dim dir = Folder(), source = MakePdf(Path.Combine(dir, "source.pdf"), 10), form = SplitForm(source)
        form.Radioinside.Checked = True
        form.txtbasefile.Text = "part"
        ' Ten pages in parts of 5 give part_1 and part_2, so Split and View is expected to add one
        ' tab per part after the source's own tab.
        form.txtpage.Text = "5"
        Run(Sub() form.btnSplview.PerformClick())
        Assert.Equal({"source.pdf", "part_1.pdf", "part_2.pdf"}, form.TabPDFPreview.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text))
        Assert.EndsWith("part_1.pdf", form.pdfPreview.Text)
        form.TabPDFPreview.SelectedIndex = 2
        Assert.EndsWith("part_2.pdf", form.pdfPreview.Text)
        form.TabPDFPreview.SelectedIndex = 0
        Assert.Equal(source, form.pdfPreview.Text)
        Dim other = MakePdf(Path.Combine(dir, "other.pdf"), 3)
        ' Browsing for another file replaces every tab, the parts included, with that file's tab
        ' alone.
        Run(Sub() form.btnBrowseFile.PerformClick(), ChooseFile(other))
        Assert.Equal({"other.pdf"}, form.TabPDFPreview.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text))
        Assert.Equal(other, form.pdfPreview.Text)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub PreviewShowsTheFileOrWhyNot()
        Dim form As New Form1
        form.Radioinside.Checked = True
        form.showPreviewSplit("a.pdf")
        form.showPreviewMerge("b.pdf")
        Assert.Equal({"a.pdf", "b.pdf"}, {form.pdfPreview.Text, form.AxWebMergePrev.Text})
        ReaderInstalled(False)
        form.showPreviewSplit("a.pdf")
        form.showPreviewMerge("b.pdf")
        Assert.Equal({"NA.htm", "NA.htm"}, {Path.GetFileName(form.pdfPreview.Text), Path.GetFileName(form.AxWebMergePrev.Text)})
        ' The key is still moved away at this point, so NP.htm is expected to win over NA.htm when
        ' both conditions hold.
        PdfCommon.showPreview = False
        form.showPreviewSplit("a.pdf")
        form.showPreviewMerge("b.pdf")
        Assert.Equal({"NP.htm", "NP.htm"}, {Path.GetFileName(form.pdfPreview.Text), Path.GetFileName(form.AxWebMergePrev.Text)})
        form.Dispose()
    End Sub
End Class
