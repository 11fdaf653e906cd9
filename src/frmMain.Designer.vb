Partial Class frmMain
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents optDogBreed As System.Windows.Forms.RadioButton
	Public WithEvents optDogTagNumber As System.Windows.Forms.RadioButton
	Public WithEvents optOwnerStreetName As System.Windows.Forms.RadioButton
	Public WithEvents optOwnerLastName As System.Windows.Forms.RadioButton
    Public WithEvents txtSearchString As System.Windows.Forms.TextBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdSearch As System.Windows.Forms.Button
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents lbl3 As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents mnuBackup As System.Windows.Forms.MenuItem
    Public WithEvents mnuRestore As System.Windows.Forms.MenuItem
    Public WithEvents mnuSep1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuSetupSystem As System.Windows.Forms.MenuItem
    Public WithEvents mnuSetupDatabase As System.Windows.Forms.MenuItem
    Public WithEvents mnuSep2 As System.Windows.Forms.MenuItem
    Public WithEvents mnuExit As System.Windows.Forms.MenuItem
    Public WithEvents mnuSystem As System.Windows.Forms.MenuItem
    Public WithEvents mnuVersion As System.Windows.Forms.MenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents tbbSetup As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDog As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbCat As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbReport As System.Windows.Forms.ToolBarButton
    Friend WithEvents tvMain As System.Windows.Forms.TreeView
    Friend WithEvents tbbOwner As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuReports As System.Windows.Forms.MenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.optDogBreed = New System.Windows.Forms.RadioButton()
        Me.optDogTagNumber = New System.Windows.Forms.RadioButton()
        Me.optOwnerStreetName = New System.Windows.Forms.RadioButton()
        Me.optOwnerLastName = New System.Windows.Forms.RadioButton()
        Me.txtSearchString = New System.Windows.Forms.TextBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuSystem = New System.Windows.Forms.MenuItem()
        Me.mnuBackup = New System.Windows.Forms.MenuItem()
        Me.mnuRestore = New System.Windows.Forms.MenuItem()
        Me.mnuSep1 = New System.Windows.Forms.MenuItem()
        Me.mnuSetupSystem = New System.Windows.Forms.MenuItem()
        Me.mnuSetupDatabase = New System.Windows.Forms.MenuItem()
        Me.mnuSep2 = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuReports = New System.Windows.Forms.MenuItem()
        Me.mnuAbout = New System.Windows.Forms.MenuItem()
        Me.mnuVersion = New System.Windows.Forms.MenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.tvMain = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.tbbSetup = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.tbbOwner = New System.Windows.Forms.ToolBarButton()
        Me.tbbDog = New System.Windows.Forms.ToolBarButton()
        Me.tbbCat = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.tbbReport = New System.Windows.Forms.ToolBarButton()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.optDogBreed)
        Me.Frame3.Controls.Add(Me.optDogTagNumber)
        Me.Frame3.Controls.Add(Me.optOwnerStreetName)
        Me.Frame3.Controls.Add(Me.optOwnerLastName)
        Me.Frame3.Controls.Add(Me.txtSearchString)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(344, 144)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(209, 161)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Search By"
        '
        'optDogBreed
        '
        Me.optDogBreed.BackColor = System.Drawing.SystemColors.Control
        Me.optDogBreed.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDogBreed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDogBreed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDogBreed.Location = New System.Drawing.Point(16, 96)
        Me.optDogBreed.Name = "optDogBreed"
        Me.optDogBreed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDogBreed.Size = New System.Drawing.Size(121, 25)
        Me.optDogBreed.TabIndex = 13
        Me.optDogBreed.TabStop = True
        Me.optDogBreed.Text = "Dog Breed"
        Me.optDogBreed.UseVisualStyleBackColor = False
        '
        'optDogTagNumber
        '
        Me.optDogTagNumber.BackColor = System.Drawing.SystemColors.Control
        Me.optDogTagNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDogTagNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDogTagNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDogTagNumber.Location = New System.Drawing.Point(16, 72)
        Me.optDogTagNumber.Name = "optDogTagNumber"
        Me.optDogTagNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDogTagNumber.Size = New System.Drawing.Size(121, 25)
        Me.optDogTagNumber.TabIndex = 12
        Me.optDogTagNumber.TabStop = True
        Me.optDogTagNumber.Text = "Dog Tag Number"
        Me.optDogTagNumber.UseVisualStyleBackColor = False
        '
        'optOwnerStreetName
        '
        Me.optOwnerStreetName.BackColor = System.Drawing.SystemColors.Control
        Me.optOwnerStreetName.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOwnerStreetName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOwnerStreetName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOwnerStreetName.Location = New System.Drawing.Point(16, 48)
        Me.optOwnerStreetName.Name = "optOwnerStreetName"
        Me.optOwnerStreetName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOwnerStreetName.Size = New System.Drawing.Size(121, 25)
        Me.optOwnerStreetName.TabIndex = 11
        Me.optOwnerStreetName.TabStop = True
        Me.optOwnerStreetName.Text = "Owner Street Name"
        Me.optOwnerStreetName.UseVisualStyleBackColor = False
        '
        'optOwnerLastName
        '
        Me.optOwnerLastName.BackColor = System.Drawing.SystemColors.Control
        Me.optOwnerLastName.Checked = True
        Me.optOwnerLastName.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOwnerLastName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOwnerLastName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOwnerLastName.Location = New System.Drawing.Point(16, 24)
        Me.optOwnerLastName.Name = "optOwnerLastName"
        Me.optOwnerLastName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOwnerLastName.Size = New System.Drawing.Size(121, 25)
        Me.optOwnerLastName.TabIndex = 10
        Me.optOwnerLastName.TabStop = True
        Me.optOwnerLastName.Text = "Owner Last Name"
        Me.optOwnerLastName.UseVisualStyleBackColor = False
        '
        'txtSearchString
        '
        Me.txtSearchString.AcceptsReturn = True
        Me.txtSearchString.BackColor = System.Drawing.SystemColors.Window
        Me.txtSearchString.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSearchString.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSearchString.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchString.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearchString.Location = New System.Drawing.Point(8, 128)
        Me.txtSearchString.MaxLength = 0
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSearchString.Size = New System.Drawing.Size(193, 20)
        Me.txtSearchString.TabIndex = 0
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdExit.Location = New System.Drawing.Point(424, 440)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(81, 57)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSearch.Location = New System.Drawing.Point(344, 440)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(81, 57)
        Me.cmdSearch.TabIndex = 1
        Me.cmdSearch.Text = "&Search"
        Me.cmdSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1.Location = New System.Drawing.Point(344, 72)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1.Size = New System.Drawing.Size(281, 17)
        Me.lbl1.TabIndex = 8
        Me.lbl1.UseMnemonic = False
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2.Location = New System.Drawing.Point(344, 88)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2.Size = New System.Drawing.Size(281, 17)
        Me.lbl2.TabIndex = 7
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl3.Location = New System.Drawing.Point(344, 104)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl3.Size = New System.Drawing.Size(281, 17)
        Me.lbl3.TabIndex = 6
        Me.lbl3.UseMnemonic = False
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.Transparent
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4.Location = New System.Drawing.Point(344, 120)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl4.Size = New System.Drawing.Size(281, 17)
        Me.lbl4.TabIndex = 5
        Me.lbl4.UseMnemonic = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSystem, Me.mnuReports, Me.mnuAbout})
        '
        'mnuSystem
        '
        Me.mnuSystem.Index = 0
        Me.mnuSystem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBackup, Me.mnuRestore, Me.mnuSep1, Me.mnuSetupSystem, Me.mnuSetupDatabase, Me.mnuSep2, Me.mnuExit})
        Me.mnuSystem.Text = "&System"
        '
        'mnuBackup
        '
        Me.mnuBackup.Index = 0
        Me.mnuBackup.Text = "&Backup"
        '
        'mnuRestore
        '
        Me.mnuRestore.Index = 1
        Me.mnuRestore.Text = "&Restore"
        '
        'mnuSep1
        '
        Me.mnuSep1.Index = 2
        Me.mnuSep1.Text = "-"
        '
        'mnuSetupSystem
        '
        Me.mnuSetupSystem.Index = 3
        Me.mnuSetupSystem.Text = "Setup"
        '
        'mnuSetupDatabase
        '
        Me.mnuSetupDatabase.Index = 4
        Me.mnuSetupDatabase.Text = "Database Options"
        '
        'mnuSep2
        '
        Me.mnuSep2.Index = 5
        Me.mnuSep2.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 6
        Me.mnuExit.Text = "E&xit"
        '
        'mnuReports
        '
        Me.mnuReports.Index = 1
        Me.mnuReports.Text = "Reports"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 2
        Me.mnuAbout.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuVersion})
        Me.mnuAbout.Text = "About"
        '
        'mnuVersion
        '
        Me.mnuVersion.Index = 0
        Me.mnuVersion.Text = "Version"
        '
        'tvMain
        '
        Me.tvMain.HideSelection = False
        Me.tvMain.ImageIndex = 0
        Me.tvMain.ImageList = Me.ImageList1
        Me.tvMain.Location = New System.Drawing.Point(8, 64)
        Me.tvMain.Name = "tvMain"
        Me.tvMain.SelectedImageIndex = 0
        Me.tvMain.Size = New System.Drawing.Size(328, 432)
        Me.tvMain.TabIndex = 4
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        '
        'ToolBar1
        '
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbSetup, Me.ToolBarButton2, Me.tbbOwner, Me.tbbDog, Me.tbbCat, Me.ToolBarButton1, Me.tbbReport})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(562, 44)
        Me.ToolBar1.TabIndex = 12
        '
        'tbbSetup
        '
        Me.tbbSetup.ImageIndex = 3
        Me.tbbSetup.Name = "tbbSetup"
        Me.tbbSetup.ToolTipText = "Setup"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbOwner
        '
        Me.tbbOwner.ImageIndex = 1
        Me.tbbOwner.Name = "tbbOwner"
        Me.tbbOwner.ToolTipText = "Owner"
        '
        'tbbDog
        '
        Me.tbbDog.ImageIndex = 2
        Me.tbbDog.Name = "tbbDog"
        Me.tbbDog.ToolTipText = "Dog"
        '
        'tbbCat
        '
        Me.tbbCat.ImageIndex = 5
        Me.tbbCat.Name = "tbbCat"
        Me.tbbCat.ToolTipText = "Cat"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbReport
        '
        Me.tbbReport.ImageIndex = 4
        Me.tbbReport.Name = "tbbReport"
        Me.tbbReport.ToolTipText = "Reports"
        '
        'frmMain
        '
        Me.AcceptButton = Me.cmdSearch
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(562, 518)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.tvMain)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lbl4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(4, -34)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pet Licensing"
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
