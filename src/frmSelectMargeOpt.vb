' Lets the user pick a start and end page for one entry in PdfCommon's shared per-index arrays.
' The index passed to the constructor is kept in ID, and Load uses it to read that entry's page
' range, file name and total page count into the fields and controls. OK checks both page numbers
' against the total and writes them back under the same index, while Cancel closes without writing
' anything.
Option Explicit On 
Option Strict On

Public Class frmSelectMargeOpt

    Public Sub New(ByVal listIndex As Integer)
        MyBase.New()
        ID = listIndex
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        
    End Sub

    Dim fpageTo, fpageFrom As Integer
    Dim ffileName As String
    Dim ftotalPage As Integer
    ''' <summary>
    ''' The parameterless constructor never sets this, so a form built that way reads and writes
    ''' entry 0.
    ''' </summary>
    Dim ID As Integer
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Val reads only leading digits, so an empty box and "0" are both treated as missing; with
        ' a total of 10, a start of "12" passes here and is rejected by the next branch.
        If txtstart.Text.Trim() = "" Or Val(txtstart.Text.Trim()) = 0 Then
            MsgBox("Empty Start page no", MsgBoxStyle.Exclamation, "ERROR")
            txtstart.Focus()
            Exit Sub
        ElseIf Val(txtstart.Text) > ftotalPage Then
            MsgBox("Start page cannot bigger then total Pages", MsgBoxStyle.Exclamation, "ERROR")
            txtstart.Focus()
            Exit Sub
        End If
        If txtend.Text.Trim() = "" Or Val(txtend.Text.Trim()) = 0 Then
            MsgBox("Empty End page No", MsgBoxStyle.Exclamation, "ERROR")
            txtend.Focus()
            Exit Sub
        ElseIf Val(txtend.Text) > ftotalPage Then
            MsgBox("End  page cannot bigger then total Pages", MsgBoxStyle.Exclamation, "ERROR")
            txtend.Focus()
            Exit Sub
        End If



        ' This runs only after both checks pass, so a rejected entry leaves the shared arrays
        ' unchanged.
        PdfCommon.pageTo(ID) = CInt(Val(txtend.Text))

        PdfCommon.pageFrom(ID) = CInt(Val(txtstart.Text))

        Me.Close()
    End Sub

    
    Private Sub rdoAllpage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAllpage.CheckedChanged
        If rdoAllpage.Checked = True Then
            ' All Pages sets the range to 1 through the total.
            txtstart.Text = "1"
            txtend.Text = CStr(ftotalPage)
            ' The boxes stay locked at 1 and the total while All Pages is checked; unchecking
            ' unlocks them but keeps those values.
            txtstart.Enabled = False
            txtend.Enabled = False
        Else
            txtstart.Enabled = True
            txtend.Enabled = True
        End If
    End Sub

    Private Sub frmSelectMargeOpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fpageFrom = PdfCommon.pageFrom(ID)
        fpageTo = PdfCommon.pageTo(ID)
        ffileName = PdfCommon.filename(ID)
        ftotalPage = PdfCommon.totalPages(ID)
        txtstart.Text = CStr(fpageFrom)
        txtend.Text = CStr(fpageTo)
        lblfilename.Text = ffileName
        lblTotpagecount.Text = "Total Pages :" + CStr(ftotalPage)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub lblTotpagecount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTotpagecount.Click

    End Sub

    Private Sub txtstart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtstart.KeyPress
        ' Marking other keys as handled drops them, so typed input holds only digits plus control
        ' keys such as Backspace.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtend_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtend.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
