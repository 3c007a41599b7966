' Stand-in for the commercial WebSupergoo.ABCpdf4 PDF library, which no registry serves.
' It holds only the members that clsSplit and Form1 call and hands the PDF work to PDFsharp.
Imports System.Globalization
Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

Namespace WebSupergoo.ABCpdf4

    ''' <summary>Settings of the library; the licence text is kept and checks nothing.</summary>
    Public Class XSettings
        Public Shared Property License As String
    End Class

    ''' <summary>A rectangle in PDF points, origin at the bottom left, read and written as "left bottom right top".</summary>
    Public Class XRect
        Public Left As Double, Bottom As Double, Right As Double = 612, Top As Double = 792

        Public Property [String] As String
            Get
                Return String.Join(" ", New Double() {Left, Bottom, Right, Top}.Select(Function(v) v.ToString(CultureInfo.InvariantCulture)))
            End Get
            Set(value As String)
                Dim v = value.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) Double.Parse(s, CultureInfo.InvariantCulture)).ToArray()
                Left = v(0) : Bottom = v(1) : Right = v(2) : Top = v(3)
            End Set
        End Property

        Public ReadOnly Property Width As Double
            Get
                Return Right - Left
            End Get
        End Property

        Public ReadOnly Property Height As Double
            Get
                Return Top - Bottom
            End Get
        End Property
    End Class

    ''' <summary>A PDF document: one that was read, or one being built page by page.</summary>
    Public Class Doc
        Private document As New PdfDocument
        Private source As Byte()
        Public ReadOnly MediaBox As New XRect
        Public ReadOnly Rect As New XRect
        ''' <summary>The id of the current page: its number, counted from 1.</summary>
        Public Property Page As Integer

        Public ReadOnly Property PageCount As Integer
            Get
                Return document.PageCount
            End Get
        End Property

        ''' <summary>Reads a PDF file; a file that is not a PDF throws.</summary>
        Public Sub Read(path As String)
            source = File.ReadAllBytes(path)
            document = PdfReader.Open(New MemoryStream(source), PdfDocumentOpenMode.Import)
            Dim box = document.Pages(0).MediaBox
            MediaBox.Left = box.X1 : MediaBox.Bottom = box.Y1 : MediaBox.Right = box.X2 : MediaBox.Top = box.Y2
            Rect.String = MediaBox.String
            Page = 1
        End Sub

        ''' <summary>Adds a blank page of the MediaBox's size at the end and returns its id.</summary>
        Public Function AddPage() As Integer
            Dim newPage = document.AddPage()
            newPage.MediaBox = New PdfRectangle(New XPoint(MediaBox.Left, MediaBox.Bottom), New XPoint(MediaBox.Right, MediaBox.Top))
            Return document.PageCount
        End Function

        ''' <summary>Draws page pageNumber of another document into Rect on the current page, its content kept.</summary>
        Public Sub AddImageDoc(other As Doc, pageNumber As Integer, rectangle As XRect)
            If rectangle Is Nothing Then rectangle = Rect
            Using form = XPdfForm.FromStream(New MemoryStream(other.source)),
                  gfx = XGraphics.FromPdfPage(document.Pages(Page - 1))
                form.PageNumber = pageNumber
                gfx.DrawImage(form, rectangle.Left - MediaBox.Left, MediaBox.Top - rectangle.Top, rectangle.Width, rectangle.Height)
            End Using
        End Sub

        ''' <summary>Adds every page of another document that was read at the end.</summary>
        Public Sub Append(other As Doc)
            For Each otherPage As PdfPage In other.document.Pages
                document.AddPage(otherPage)
            Next
        End Sub

        ''' <summary>Saves the document; PDFsharp writes no file without pages, so an empty one gets a blank page.</summary>
        Public Sub Save(path As String)
            If document.PageCount = 0 Then AddPage()
            document.Save(path)
        End Sub

        ''' <summary>Empties the document for reuse.</summary>
        Public Sub Clear()
            document = New PdfDocument
            source = Nothing
            Page = 0
        End Sub
    End Class

End Namespace
