Partial Class frmSelectMargeOpt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblTotpagecount As System.Windows.Forms.Label
    Friend WithEvents GrpMergopt As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAllpage As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPageRange As System.Windows.Forms.RadioButton
    Friend WithEvents txtstart As System.Windows.Forms.TextBox
    Friend WithEvents txtend As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents lblfilename As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblto As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTotpagecount = New System.Windows.Forms.Label
        Me.GrpMergopt = New System.Windows.Forms.GroupBox
        Me.lblto = New System.Windows.Forms.Label
        Me.txtend = New System.Windows.Forms.TextBox
        Me.txtstart = New System.Windows.Forms.TextBox
        Me.rdoPageRange = New System.Windows.Forms.RadioButton
        Me.rdoAllpage = New System.Windows.Forms.RadioButton
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblfilename = New System.Windows.Forms.Label
        Me.GrpMergopt.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTotpagecount
        '
        Me.lblTotpagecount.AutoSize = True
        Me.lblTotpagecount.Location = New System.Drawing.Point(12, 52)
        Me.lblTotpagecount.Name = "lblTotpagecount"
        Me.lblTotpagecount.Size = New System.Drawing.Size(0, 13)
        Me.lblTotpagecount.TabIndex = 1
        '
        'GrpMergopt
        '
        Me.GrpMergopt.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblto, Me.txtend, Me.txtstart, Me.rdoPageRange, Me.rdoAllpage})
        Me.GrpMergopt.Location = New System.Drawing.Point(7, 68)
        Me.GrpMergopt.Name = "GrpMergopt"
        Me.GrpMergopt.Size = New System.Drawing.Size(296, 88)
        Me.GrpMergopt.TabIndex = 2
        Me.GrpMergopt.TabStop = False
        Me.GrpMergopt.Text = "Page Range "
        '
        'lblto
        '
        Me.lblto.Location = New System.Drawing.Point(158, 59)
        Me.lblto.Name = "lblto"
        Me.lblto.Size = New System.Drawing.Size(16, 16)
        Me.lblto.TabIndex = 4
        '
        'txtend
        '
        Me.txtend.Location = New System.Drawing.Point(176, 56)
        Me.txtend.Name = "txtend"
        Me.txtend.Size = New System.Drawing.Size(64, 20)
        Me.txtend.TabIndex = 3
        Me.txtend.Text = ""
        '
        'txtstart
        '
        Me.txtstart.Location = New System.Drawing.Point(96, 56)
        Me.txtstart.Name = "txtstart"
        Me.txtstart.Size = New System.Drawing.Size(64, 20)
        Me.txtstart.TabIndex = 2
        Me.txtstart.Text = ""
        '
        'rdoPageRange
        '
        Me.rdoPageRange.Location = New System.Drawing.Point(8, 55)
        Me.rdoPageRange.Name = "rdoPageRange"
        Me.rdoPageRange.Size = New System.Drawing.Size(88, 16)
        Me.rdoPageRange.TabIndex = 1
        Me.rdoPageRange.Text = "&Page Range"
        '
        'rdoAllpage
        '
        Me.rdoAllpage.Checked = True
        Me.rdoAllpage.Location = New System.Drawing.Point(8, 24)
        Me.rdoAllpage.Name = "rdoAllpage"
        Me.rdoAllpage.Size = New System.Drawing.Size(88, 24)
        Me.rdoAllpage.TabIndex = 0
        Me.rdoAllpage.TabStop = True
        Me.rdoAllpage.Text = "&All Pages"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(248, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(56, 24)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(248, 32)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'lblfilename
        '
        Me.lblfilename.Location = New System.Drawing.Point(16, 12)
        Me.lblfilename.Name = "lblfilename"
        Me.lblfilename.Size = New System.Drawing.Size(224, 39)
        Me.lblfilename.TabIndex = 5
        '
        'frmSelectMargeOpt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 165)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblfilename, Me.btnCancel, Me.btnOk, Me.GrpMergopt, Me.lblTotpagecount})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectMargeOpt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Merge Options"
        Me.TopMost = True
        Me.GrpMergopt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
