Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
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
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabSplit As System.Windows.Forms.TabPage
    Friend WithEvents pdfPreview As AxSHDocVw.AxWebBrowser
    Friend WithEvents TabPDFPreview As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnbrowse As System.Windows.Forms.Button
    Friend WithEvents txtDestination As System.Windows.Forms.TextBox
    Friend WithEvents rdoinfolder As System.Windows.Forms.RadioButton
    Friend WithEvents rdosoucefolder As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkusername As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtbasefile As System.Windows.Forms.TextBox
    Friend WithEvents btnSplview As System.Windows.Forms.Button
    Friend WithEvents btnSplit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtpagerange As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtpage As System.Windows.Forms.TextBox
    Friend WithEvents rdopagerng As System.Windows.Forms.RadioButton
    Friend WithEvents rdointofiles As System.Windows.Forms.RadioButton
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents TabMerge As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnMoveDown As System.Windows.Forms.Button
    Friend WithEvents btnMoveUp As System.Windows.Forms.Button
    Friend WithEvents btnAddFolder As System.Windows.Forms.Button
    Friend WithEvents btnAddFiles As System.Windows.Forms.Button
    Friend WithEvents btnMerge As System.Windows.Forms.Button
    Friend WithEvents pbMerge As System.Windows.Forms.ProgressBar
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents btnCancel2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblfilename As System.Windows.Forms.Label
    Friend WithEvents btnBrowseFile As System.Windows.Forms.Button
    Friend WithEvents AxWebMergePrev As AxSHDocVw.AxWebBrowser
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstFiles As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Radioinside As System.Windows.Forms.RadioButton
    Friend WithEvents Radiooutside As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.TabSplit = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Radioinside = New System.Windows.Forms.RadioButton()
        Me.Radiooutside = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.lblfilename = New System.Windows.Forms.Label()
        Me.btnBrowseFile = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnbrowse = New System.Windows.Forms.Button()
        Me.txtDestination = New System.Windows.Forms.TextBox()
        Me.rdoinfolder = New System.Windows.Forms.RadioButton()
        Me.rdosoucefolder = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkusername = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtbasefile = New System.Windows.Forms.TextBox()
        Me.pdfPreview = New AxSHDocVw.AxWebBrowser()
        Me.TabPDFPreview = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnSplview = New System.Windows.Forms.Button()
        Me.btnSplit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtpagerange = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtpage = New System.Windows.Forms.TextBox()
        Me.rdopagerng = New System.Windows.Forms.RadioButton()
        Me.rdointofiles = New System.Windows.Forms.RadioButton()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.TabMerge = New System.Windows.Forms.TabPage()
        Me.lstFiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.AxWebMergePrev = New AxSHDocVw.AxWebBrowser()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnMoveDown = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.btnAddFolder = New System.Windows.Forms.Button()
        Me.btnAddFiles = New System.Windows.Forms.Button()
        Me.btnCancel2 = New System.Windows.Forms.Button()
        Me.btnMerge = New System.Windows.Forms.Button()
        Me.pbMerge = New System.Windows.Forms.ProgressBar()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabSplit.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pdfPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPDFPreview.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabMerge.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.AxWebMergePrev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'SFD
        '
        Me.SFD.FileName = "doc1"
        '
        'TabSplit
        '
        Me.TabSplit.Controls.Add(Me.GroupBox7)
        Me.TabSplit.Controls.Add(Me.GroupBox5)
        Me.TabSplit.Controls.Add(Me.GroupBox3)
        Me.TabSplit.Controls.Add(Me.GroupBox2)
        Me.TabSplit.Controls.Add(Me.pdfPreview)
        Me.TabSplit.Controls.Add(Me.TabPDFPreview)
        Me.TabSplit.Controls.Add(Me.btnSplview)
        Me.TabSplit.Controls.Add(Me.btnSplit)
        Me.TabSplit.Controls.Add(Me.GroupBox1)
        Me.TabSplit.Controls.Add(Me.btncancel)
        Me.TabSplit.Location = New System.Drawing.Point(4, 22)
        Me.TabSplit.Name = "TabSplit"
        Me.TabSplit.Size = New System.Drawing.Size(636, 439)
        Me.TabSplit.TabIndex = 0
        Me.TabSplit.Text = "Split"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Radioinside)
        Me.GroupBox7.Controls.Add(Me.Radiooutside)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 504)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox7.Size = New System.Drawing.Size(368, 80)
        Me.GroupBox7.TabIndex = 30
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "4. Select Preview option"
        '
        'Radioinside
        '
        Me.Radioinside.Location = New System.Drawing.Point(16, 48)
        Me.Radioinside.Name = "Radioinside"
        Me.Radioinside.Size = New System.Drawing.Size(280, 24)
        Me.Radioinside.TabIndex = 1
        Me.Radioinside.Text = "Show the image File inside the Form(right panel)"
        '
        'Radiooutside
        '
        Me.Radiooutside.Checked = True
        Me.Radiooutside.Location = New System.Drawing.Point(16, 24)
        Me.Radiooutside.Name = "Radiooutside"
        Me.Radiooutside.Size = New System.Drawing.Size(336, 24)
        Me.Radiooutside.TabIndex = 0
        Me.Radiooutside.TabStop = True
        Me.Radiooutside.Text = "Show the image outside the Form(Recommended and Faster)"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(368, 120)
        Me.GroupBox5.TabIndex = 27
        Me.GroupBox5.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(184, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 18)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "www.example-software.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(144, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(191, 25)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Example Software, LLC"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(176, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 18)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "PDF Splitter and Merger"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(40, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 86)
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtFileName)
        Me.GroupBox3.Controls.Add(Me.lblfilename)
        Me.GroupBox3.Controls.Add(Me.btnBrowseFile)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(368, 88)
        Me.GroupBox3.TabIndex = 26
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "1. Choose File"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(8, 48)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(264, 20)
        Me.txtFileName.TabIndex = 24
        Me.txtFileName.Text = ""
        '
        'lblfilename
        '
        Me.lblfilename.AutoSize = True
        Me.lblfilename.Location = New System.Drawing.Point(8, 23)
        Me.lblfilename.Name = "lblfilename"
        Me.lblfilename.Size = New System.Drawing.Size(56, 16)
        Me.lblfilename.TabIndex = 26
        Me.lblfilename.Text = "File Name"
        '
        'btnBrowseFile
        '
        Me.btnBrowseFile.Location = New System.Drawing.Point(280, 48)
        Me.btnBrowseFile.Name = "btnBrowseFile"
        Me.btnBrowseFile.Size = New System.Drawing.Size(72, 25)
        Me.btnBrowseFile.TabIndex = 25
        Me.btnBrowseFile.Text = "Browse..."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnbrowse)
        Me.GroupBox2.Controls.Add(Me.txtDestination)
        Me.GroupBox2.Controls.Add(Me.rdoinfolder)
        Me.GroupBox2.Controls.Add(Me.rdosoucefolder)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.chkusername)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtbasefile)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 368)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 130)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "3. Select Destination Folder and Filename Settings"
        '
        'btnbrowse
        '
        Me.btnbrowse.Location = New System.Drawing.Point(272, 96)
        Me.btnbrowse.Name = "btnbrowse"
        Me.btnbrowse.Size = New System.Drawing.Size(69, 24)
        Me.btnbrowse.TabIndex = 11
        Me.btnbrowse.Text = "Browse..."
        '
        'txtDestination
        '
        Me.txtDestination.Location = New System.Drawing.Point(59, 96)
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.Size = New System.Drawing.Size(205, 20)
        Me.txtDestination.TabIndex = 10
        Me.txtDestination.Text = ""
        '
        'rdoinfolder
        '
        Me.rdoinfolder.Location = New System.Drawing.Point(15, 96)
        Me.rdoinfolder.Name = "rdoinfolder"
        Me.rdoinfolder.Size = New System.Drawing.Size(40, 16)
        Me.rdoinfolder.TabIndex = 9
        Me.rdoinfolder.Text = "In"
        '
        'rdosoucefolder
        '
        Me.rdosoucefolder.Checked = True
        Me.rdosoucefolder.Location = New System.Drawing.Point(15, 80)
        Me.rdosoucefolder.Name = "rdosoucefolder"
        Me.rdosoucefolder.Size = New System.Drawing.Size(153, 16)
        Me.rdosoucefolder.TabIndex = 8
        Me.rdosoucefolder.TabStop = True
        Me.rdosoucefolder.Text = "Same as source folder"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Destination Folder"
        '
        'chkusername
        '
        Me.chkusername.Location = New System.Drawing.Point(252, 38)
        Me.chkusername.Name = "chkusername"
        Me.chkusername.Size = New System.Drawing.Size(96, 16)
        Me.chkusername.TabIndex = 2
        Me.chkusername.Text = "Use Filename"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Base Filename"
        '
        'txtbasefile
        '
        Me.txtbasefile.Location = New System.Drawing.Point(13, 35)
        Me.txtbasefile.Name = "txtbasefile"
        Me.txtbasefile.Size = New System.Drawing.Size(232, 20)
        Me.txtbasefile.TabIndex = 0
        Me.txtbasefile.Text = ""
        '
        'pdfPreview
        '
        Me.pdfPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pdfPreview.ContainingControl = Me
        Me.pdfPreview.Enabled = True
        Me.pdfPreview.Location = New System.Drawing.Point(392, 40)
        Me.pdfPreview.OcxState = CType(resources.GetObject("pdfPreview.OcxState"), System.Windows.Forms.AxHost.State)
        Me.pdfPreview.Size = New System.Drawing.Size(320, 408)
        Me.pdfPreview.TabIndex = 25
        '
        'TabPDFPreview
        '
        Me.TabPDFPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabPDFPreview.Controls.Add(Me.TabPage1)
        Me.TabPDFPreview.ItemSize = New System.Drawing.Size(42, 18)
        Me.TabPDFPreview.Location = New System.Drawing.Point(384, 8)
        Me.TabPDFPreview.Name = "TabPDFPreview"
        Me.TabPDFPreview.SelectedIndex = 0
        Me.TabPDFPreview.Size = New System.Drawing.Size(242, 428)
        Me.TabPDFPreview.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(234, 402)
        Me.TabPage1.TabIndex = 0
        '
        'btnSplview
        '
        Me.btnSplview.Enabled = False
        Me.btnSplview.Location = New System.Drawing.Point(144, 592)
        Me.btnSplview.Name = "btnSplview"
        Me.btnSplview.Size = New System.Drawing.Size(88, 24)
        Me.btnSplview.TabIndex = 19
        Me.btnSplview.Text = "Split and  View"
        '
        'btnSplit
        '
        Me.btnSplit.Enabled = False
        Me.btnSplit.Location = New System.Drawing.Point(88, 592)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(48, 24)
        Me.btnSplit.TabIndex = 14
        Me.btnSplit.Text = "Split"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtpagerange)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtpage)
        Me.GroupBox1.Controls.Add(Me.rdopagerng)
        Me.GroupBox1.Controls.Add(Me.rdointofiles)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 128)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "2. Select a Split Method"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(328, 32)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Page range separated by comma, semi-colon to separates files. Example 2,3;7-10;14"
        '
        'txtpagerange
        '
        Me.txtpagerange.Location = New System.Drawing.Point(24, 96)
        Me.txtpagerange.Name = "txtpagerange"
        Me.txtpagerange.Size = New System.Drawing.Size(327, 20)
        Me.txtpagerange.TabIndex = 5
        Me.txtpagerange.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(167, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Pages"
        '
        'txtpage
        '
        Me.txtpage.Location = New System.Drawing.Point(103, 21)
        Me.txtpage.Name = "txtpage"
        Me.txtpage.Size = New System.Drawing.Size(56, 20)
        Me.txtpage.TabIndex = 2
        Me.txtpage.Text = ""
        '
        'rdopagerng
        '
        Me.rdopagerng.Location = New System.Drawing.Point(11, 46)
        Me.rdopagerng.Name = "rdopagerng"
        Me.rdopagerng.Size = New System.Drawing.Size(104, 16)
        Me.rdopagerng.TabIndex = 1
        Me.rdopagerng.Text = "By page Range"
        '
        'rdointofiles
        '
        Me.rdointofiles.Checked = True
        Me.rdointofiles.Location = New System.Drawing.Point(10, 23)
        Me.rdointofiles.Name = "rdointofiles"
        Me.rdointofiles.Size = New System.Drawing.Size(85, 16)
        Me.rdointofiles.TabIndex = 0
        Me.rdointofiles.TabStop = True
        Me.rdointofiles.Text = "Into Files of"
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(240, 592)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(48, 24)
        Me.btncancel.TabIndex = 15
        Me.btncancel.Text = "Cancel"
        '
        'TabMerge
        '
        Me.TabMerge.Controls.Add(Me.lstFiles)
        Me.TabMerge.Controls.Add(Me.GroupBox4)
        Me.TabMerge.Controls.Add(Me.btnRemove)
        Me.TabMerge.Controls.Add(Me.btnEdit)
        Me.TabMerge.Controls.Add(Me.btnMoveDown)
        Me.TabMerge.Controls.Add(Me.btnMoveUp)
        Me.TabMerge.Controls.Add(Me.btnAddFolder)
        Me.TabMerge.Controls.Add(Me.btnAddFiles)
        Me.TabMerge.Controls.Add(Me.btnCancel2)
        Me.TabMerge.Controls.Add(Me.btnMerge)
        Me.TabMerge.Controls.Add(Me.pbMerge)
        Me.TabMerge.Location = New System.Drawing.Point(4, 22)
        Me.TabMerge.Name = "TabMerge"
        Me.TabMerge.Size = New System.Drawing.Size(636, 439)
        Me.TabMerge.TabIndex = 1
        Me.TabMerge.Text = "Merge"
        '
        'lstFiles
        '
        Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstFiles.FullRowSelect = True
        Me.lstFiles.HideSelection = False
        Me.lstFiles.Location = New System.Drawing.Point(8, 48)
        Me.lstFiles.MultiSelect = False
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(400, 344)
        Me.lstFiles.TabIndex = 21
        Me.lstFiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Page Range"
        Me.ColumnHeader1.Width = 118
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "File Name"
        Me.ColumnHeader2.Width = 278
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.AxWebMergePrev)
        Me.GroupBox4.Location = New System.Drawing.Point(416, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(212, 412)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Merge Preview"
        '
        'AxWebMergePrev
        '
        Me.AxWebMergePrev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxWebMergePrev.ContainingControl = Me
        Me.AxWebMergePrev.Enabled = True
        Me.AxWebMergePrev.Location = New System.Drawing.Point(8, 16)
        Me.AxWebMergePrev.OcxState = CType(resources.GetObject("AxWebMergePrev.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebMergePrev.Size = New System.Drawing.Size(304, 296)
        Me.AxWebMergePrev.TabIndex = 0
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(355, 18)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(56, 24)
        Me.btnRemove.TabIndex = 18
        Me.btnRemove.Text = "Remove"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(297, 18)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(56, 24)
        Me.btnEdit.TabIndex = 17
        Me.btnEdit.Text = "Edit"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Location = New System.Drawing.Point(223, 18)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(72, 24)
        Me.btnMoveDown.TabIndex = 16
        Me.btnMoveDown.Text = "Move Down"
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Location = New System.Drawing.Point(149, 18)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(72, 24)
        Me.btnMoveUp.TabIndex = 15
        Me.btnMoveUp.Text = "Move Up"
        '
        'btnAddFolder
        '
        Me.btnAddFolder.Location = New System.Drawing.Point(75, 18)
        Me.btnAddFolder.Name = "btnAddFolder"
        Me.btnAddFolder.Size = New System.Drawing.Size(72, 24)
        Me.btnAddFolder.TabIndex = 14
        Me.btnAddFolder.Text = "Add Folder"
        '
        'btnAddFiles
        '
        Me.btnAddFiles.Location = New System.Drawing.Point(9, 18)
        Me.btnAddFiles.Name = "btnAddFiles"
        Me.btnAddFiles.Size = New System.Drawing.Size(64, 24)
        Me.btnAddFiles.TabIndex = 13
        Me.btnAddFiles.Text = "Add Files"
        '
        'btnCancel2
        '
        Me.btnCancel2.Location = New System.Drawing.Point(176, 432)
        Me.btnCancel2.Name = "btnCancel2"
        Me.btnCancel2.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel2.TabIndex = 12
        Me.btnCancel2.Text = "Cancel"
        '
        'btnMerge
        '
        Me.btnMerge.Location = New System.Drawing.Point(88, 432)
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.Size = New System.Drawing.Size(80, 24)
        Me.btnMerge.TabIndex = 11
        Me.btnMerge.Text = "&Merge"
        '
        'pbMerge
        '
        Me.pbMerge.Location = New System.Drawing.Point(8, 400)
        Me.pbMerge.Name = "pbMerge"
        Me.pbMerge.Size = New System.Drawing.Size(400, 16)
        Me.pbMerge.TabIndex = 19
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabSplit)
        Me.TabControl.Controls.Add(Me.TabMerge)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.ItemSize = New System.Drawing.Size(42, 18)
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(644, 465)
        Me.TabControl.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(644, 465)
        Me.Controls.Add(Me.TabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PDF Splitter and Merger"
        Me.TabSplit.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.pdfPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPDFPreview.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabMerge.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.AxWebMergePrev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
