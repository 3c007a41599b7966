' Entry point and MDI parent window for splitting and merging. On load it shows a welcome dialog
' modally and reads the activation state into m_bEval. It then either closes, when the shared
' PdfCommon.endProduct flag is set, or opens a maximized Form1 child on the split tab. Menu items
' open further Form1 children, toggle the shared preview flag, show the about box and open the
' help page.
Imports LicenseDNA
Imports System
Imports System.IO
Imports System.Diagnostics


Public Class frmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True when the product is not activated; the about box reads it to choose its license text
    ''' and buy button.
    ''' </summary>
    Dim m_bEval As Boolean = False
    Dim m_sSerialNumber As String = ""
    Dim m_sLicensee As String = ""

    <STAThread()> Shared Sub Main()
        Application.Run(New frmMenu)
    End Sub

    Private Sub mnuSplite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSplite.Click
        Dim frm1 As New Form1()
        frm1.MdiParent = Me
        frm1.Show()
        ' The tab is selected after Show, so the child opens on splitting; the file list starts
        ' empty.
        frm1.TabControl.SelectedTab = frm1.TabSplit
        frm1.lstFiles.Items.Clear()
    End Sub

    Private Sub mnuexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuexit.Click
        Me.Close()
    End Sub

    Private Sub mnumerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnumerge.Click
        Dim frm1 As New Form1()
        frm1.MdiParent = Me
        frm1.Show()
        frm1.TabControl.SelectedTab = frm1.TabMerge
        frm1.lstFiles.Items.Clear()
    End Sub

    Private Sub mnuabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuabout.Click
        Dim frm2 As New frmabout()
        If Not m_bEval Then
            frm2.lblLicenseInfo.Text = "Full License"
            frm2.btnBuy.Visible = False
        Else
            frm2.lblLicenseInfo.Text = "Trial License"
            frm2.btnBuy.Visible = True
        End If
        frm2.MdiParent = Me
        frm2.Show()
        frm2.WindowState = FormWindowState.Normal

    End Sub
    Private Sub menuShowPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuShowPre.Click
        ' Turning preview off is always allowed; turning it on requires the reader check to pass,
        ' otherwise the menu stays unchecked.
        If menuShowPre.Checked Then
            menuShowPre.Checked = False
            PdfCommon.showPreview = False
        Else
            If PdfCommon.IsARInstalled() Then
                menuShowPre.Checked = True
                PdfCommon.showPreview = True
            Else
                MsgBox("You have to install Acrobat Reader inorder to see the preview.")
            End If
        End If
    End Sub


    Private Sub frmMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim form As Welcome2008 = New Welcome2008()
        form.ShowDialog()
        ' The product id comes from the application settings, so activation is tested per
        ' configured product.
        m_bEval = Not New LicenseKeyManagement().CheckIfProductIsInActivatedMode(System.Configuration.ConfigurationSettings.AppSettings("productId"))
        ' Closing here raises Closed, whose handler ends the whole application.
        If PdfCommon.endProduct = True Then
            Me.Close()
            Exit Sub
        End If
        Try
            ' Any failure creating the first child is swallowed, leaving an empty MDI parent.
            Dim frm1 As New Form1()
            frm1.MdiParent = Me
            frm1.Show()
            frm1.TabControl.SelectedTab = frm1.TabSplit
            frm1.WindowState = FormWindowState.Maximized

        Catch ex As Exception
        End Try


    End Sub
    Private Sub CheckSerialNumber(ByVal sSerialNumber As String, ByVal sLicensee As String)
        m_sSerialNumber = sSerialNumber
        m_sLicensee = sLicensee
    End Sub

    ''' <summary>
    ''' Joins two bytes into a 16-bit value and sign-extends it when bit 7 of HiByte is set, for
    ''' example Lo 34h, Hi 12h gives 4660, and Lo FEh, Hi FFh gives -2.
    ''' </summary>
    Private Function MakeWord(ByVal LoByte As Byte, ByVal HiByte As Byte) As Integer
        Dim nTemp As Integer
        If (HiByte And 128) Then
            nTemp = HiByte * 256L + LoByte Or &HFFFF0000
            MakeWord = nTemp
        Else
            MakeWord = HiByte * 256 + LoByte
        End If
    End Function

    Private Sub frmMenu_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Me.Dispose(True)
        ' Exiting here also closes any open MDI children.
        Application.Exit()

    End Sub

    Private Sub mnucontent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucontent.Click
        'open help file
        Process.Start(Application.StartupPath & "\Help\PDF_Splitter_and_Merger.htm")


    End Sub
End Class
