Imports System.IO
Imports Microsoft.Win32
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's modal windows the way a user answers them.</summary>
Friend Module Ui
    ''' <summary>
    ''' Runs action; every message box it opens is read and closed, and each other modal window is
    ''' handed, in order, to the next of answers, or closed when none is left. Returns the texts of
    ''' the message boxes.
    ''' </summary>
    Function Run(action As Action, ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim texts As New List(Of String), handled As New HashSet(Of Form), nextAnswer = 0
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each shown In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso handled.Add(f)).ToList()
                        If shown.GetType().Name = "MessageBoxForm" Then
                            texts.Add(CStr(shown.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(shown)))
                            shown.Close()
                        ElseIf nextAnswer < answers.Length Then
                            nextAnswer += 1
                            Dim answer = answers(nextAnswer - 1)
                            shown.BeginInvoke(Sub() answer(shown))
                        Else
                            shown.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
            Application.DoEvents()
        End Using
        Return texts
    End Function

    ''' <summary>Answers a file dialog with a path, as if typed in and confirmed.</summary>
    Function ChooseFile(path As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = path
                   dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>A Form1 shown as the program shows it, its source PDF chosen with Browse.</summary>
    Function SplitForm(source As String) As Form1
        Dim form As New Form1
        form.Show()
        Run(Sub() form.btnBrowseFile.PerformClick(), ChooseFile(source))
        Return form
    End Function

    ''' <summary>Makes the Reader stand-in present or absent in the registry that MONO_REGISTRY_PATH names.</summary>
    Sub ReaderInstalled(installed As Boolean)
        Dim classes = Path.Combine(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"), "ClassesRoot")
        Dim key = Path.Combine(classes, "acroexch.document"), away = Path.Combine(classes, "absent")
        If installed AndAlso Directory.Exists(away) Then Directory.Move(away, key)
        If Not installed AndAlso Directory.Exists(key) Then Directory.Move(key, away)
    End Sub

    ''' <summary>Removes what the licensing stand-in keeps for the configured product.</summary>
    Sub ClearTrial()
        Registry.CurrentUser.DeleteSubKeyTree("Software\LicenseDNA\101", False)
    End Sub
End Module

''' <summary>PDFs whose pages tell their number: page n of a file made with first f is 200 + f + n - 1 points wide.</summary>
Friend Module Pdfs
    Function Folder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Function MakePdf(path As String, count As Integer, Optional first As Integer = 1) As String
        Using doc As New PdfDocument
            For n = first To first + count - 1
                Dim page = doc.AddPage()
                page.MediaBox = New PdfRectangle(New XPoint(0, 0), New XPoint(200 + n, 300))
                Using gfx = XGraphics.FromPdfPage(page)
                    gfx.DrawRectangle(XBrushes.Black, 10, 10, n, 10)
                End Using
            Next
            doc.Save(path)
        End Using
        Return path
    End Function

    ''' <summary>The numbers of the source pages that each page of a PDF shows.</summary>
    Function PageNumbers(path As String) As Integer()
        Using doc = PdfReader.Open(path, PdfDocumentOpenMode.Import)
            Return doc.Pages.Cast(Of PdfPage)().Select(
                Function(page)
                    Dim forms = page.Resources.Elements.GetDictionary("/XObject")
                    Dim form = CType(CType(forms.Elements.Values.First(), PdfSharp.Pdf.Advanced.PdfReference).Value, PdfDictionary)
                    Dim box = form.Elements.GetArray("/BBox")
                    Return CInt(box.Elements.GetReal(2) - box.Elements.GetReal(0)) - 200
                End Function).ToArray()
        End Using
    End Function
End Module
