Partial Friend Class frmSystemSetup
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSystemSetup))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdSave = New System.Windows.Forms.Button
		Me.SSTab1 = New System.Windows.Forms.TabControl
		Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtMunicipality = New System.Windows.Forms.TextBox
		Me.txtCounty = New System.Windows.Forms.TextBox
		Me.txtZip = New System.Windows.Forms.TextBox
		Me.txtState = New System.Windows.Forms.TextBox
		Me.txtCity = New System.Windows.Forms.TextBox
		Me.txtAddress = New System.Windows.Forms.TextBox
		Me.txtTreasurersName = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.cmdZipRemove = New System.Windows.Forms.Button
		Me.cmdZipEdit = New System.Windows.Forms.Button
		Me.cmdZipAdd = New System.Windows.Forms.Button
		Me.lstZipCodeTable = New System.Windows.Forms.ListView
		Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.cmdVetRemove = New System.Windows.Forms.Button
		Me.cmdVetEdit = New System.Windows.Forms.Button
		Me.cmdVetAdd = New System.Windows.Forms.Button
		Me.lstVetNameTable = New System.Windows.Forms.ListView
		Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.cboPrinter = New System.Windows.Forms.ComboBox
		Me.chkPreviewReceipt = New System.Windows.Forms.CheckBox
		Me.chkPreviewReports = New System.Windows.Forms.CheckBox
		Me.txtCommentForReceipt = New System.Windows.Forms.TextBox
		Me.chkPrintHeadingOnLicenses = New System.Windows.Forms.CheckBox
		Me.txtNumberOfLicensesToPrint = New System.Windows.Forms.TextBox
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me._SSTab1_TabPage4 = New System.Windows.Forms.TabPage
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.chkApplyLateFee = New System.Windows.Forms.CheckBox
		Me.txtFromMonth = New System.Windows.Forms.TextBox
		Me.txtFromDay = New System.Windows.Forms.TextBox
		Me.txtToMonth = New System.Windows.Forms.TextBox
		Me.txtToDay = New System.Windows.Forms.TextBox
		Me.txtLateFee = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Frame7 = New System.Windows.Forms.GroupBox
		Me.cmdDeleteAllCatsForYearYYYY = New System.Windows.Forms.Button
		Me.cmdDeleteAllDogsForYearYYYY = New System.Windows.Forms.Button
		Me.cmdDeleteAllMarkedForDeletion = New System.Windows.Forms.Button
		Me.cmdClearCheckNumbers = New System.Windows.Forms.Button
		Me.cmdClearLateFees = New System.Windows.Forms.Button
		Me.cmdClearCatTagNumbersGreaterThanX = New System.Windows.Forms.Button
		Me.cmdClearCatTagNumbers = New System.Windows.Forms.Button
		Me.cmdClearDogTagNumbersGreaterThanX = New System.Windows.Forms.Button
		Me.cmdClearDogTagNumbers = New System.Windows.Forms.Button
		Me.frameCounty = New System.Windows.Forms.GroupBox
		Me.optEachTypeofPetHasitsOwnTagNumbers = New System.Windows.Forms.RadioButton
		Me.optAllPetsUsetheSameTagNumbers = New System.Windows.Forms.RadioButton
		Me.txtStartingCatTagNumber = New System.Windows.Forms.TextBox
		Me.txtStartingDogTagNumber = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me._SSTab1_TabPage5 = New System.Windows.Forms.TabPage
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me.cmdSexTypesRemove = New System.Windows.Forms.Button
		Me.cmdSexTypesEdit = New System.Windows.Forms.Button
		Me.cmdSexTypesAdd = New System.Windows.Forms.Button
		Me.lstSexTypesAndFees = New System.Windows.Forms.ListView
		Me._SSTab1_TabPage6 = New System.Windows.Forms.TabPage
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.chkAutoUpdate = New System.Windows.Forms.CheckBox
		Me.Label19 = New System.Windows.Forms.Label
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.SSTab1.SuspendLayout()
		Me._SSTab1_TabPage0.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me._SSTab1_TabPage2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me._SSTab1_TabPage3.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me._SSTab1_TabPage1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me._SSTab1_TabPage4.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.frameCounty.SuspendLayout()
		Me._SSTab1_TabPage5.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me._SSTab1_TabPage6.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
		Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdCancel.Location = New System.Drawing.Point(552, 423)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 57)
		Me.cmdCancel.TabIndex = 40
		Me.cmdCancel.Text = "&Cancel"
		Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'cmdSave
		'
		Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSave.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
		Me.cmdSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdSave.Location = New System.Drawing.Point(472, 423)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSave.Size = New System.Drawing.Size(81, 57)
		Me.cmdSave.TabIndex = 39
		Me.cmdSave.Text = "&Save"
		Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdSave.UseVisualStyleBackColor = False
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage4)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage5)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage6)
		Me.SSTab1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
		Me.SSTab1.Location = New System.Drawing.Point(8, 8)
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 5
		Me.SSTab1.Size = New System.Drawing.Size(625, 409)
		Me.SSTab1.TabIndex = 7
		'
		'_SSTab1_TabPage0
		'
		Me._SSTab1_TabPage0.Controls.Add(Me.Frame1)
		Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
		Me._SSTab1_TabPage0.Size = New System.Drawing.Size(617, 383)
		Me._SSTab1_TabPage0.TabIndex = 0
		Me._SSTab1_TabPage0.Text = "Municipality Info"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txtMunicipality)
		Me.Frame1.Controls.Add(Me.txtCounty)
		Me.Frame1.Controls.Add(Me.txtZip)
		Me.Frame1.Controls.Add(Me.txtState)
		Me.Frame1.Controls.Add(Me.txtCity)
		Me.Frame1.Controls.Add(Me.txtAddress)
		Me.Frame1.Controls.Add(Me.txtTreasurersName)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(24, 16)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(326, 233)
		Me.Frame1.TabIndex = 47
		Me.Frame1.TabStop = False
		'
		'txtMunicipality
		'
		Me.txtMunicipality.AcceptsReturn = True
		Me.txtMunicipality.AcceptsTab = True
		Me.txtMunicipality.BackColor = System.Drawing.SystemColors.Window
		Me.txtMunicipality.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtMunicipality.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMunicipality.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMunicipality.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMunicipality.Location = New System.Drawing.Point(104, 24)
		Me.txtMunicipality.MaxLength = 50
		Me.txtMunicipality.Name = "txtMunicipality"
		Me.txtMunicipality.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMunicipality.Size = New System.Drawing.Size(206, 20)
		Me.txtMunicipality.TabIndex = 0
		'
		'txtCounty
		'
		Me.txtCounty.AcceptsReturn = True
		Me.txtCounty.BackColor = System.Drawing.SystemColors.Window
		Me.txtCounty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtCounty.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCounty.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCounty.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCounty.Location = New System.Drawing.Point(104, 144)
		Me.txtCounty.MaxLength = 50
		Me.txtCounty.Name = "txtCounty"
		Me.txtCounty.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCounty.Size = New System.Drawing.Size(206, 20)
		Me.txtCounty.TabIndex = 6
		'
		'txtZip
		'
		Me.txtZip.AcceptsReturn = True
		Me.txtZip.BackColor = System.Drawing.SystemColors.Window
		Me.txtZip.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtZip.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtZip.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtZip.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtZip.Location = New System.Drawing.Point(186, 120)
		Me.txtZip.MaxLength = 10
		Me.txtZip.Name = "txtZip"
		Me.txtZip.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtZip.Size = New System.Drawing.Size(124, 20)
		Me.txtZip.TabIndex = 5
		'
		'txtState
		'
		Me.txtState.AcceptsReturn = True
		Me.txtState.BackColor = System.Drawing.SystemColors.Window
		Me.txtState.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtState.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtState.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtState.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtState.Location = New System.Drawing.Point(104, 120)
		Me.txtState.MaxLength = 2
		Me.txtState.Name = "txtState"
		Me.txtState.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtState.Size = New System.Drawing.Size(41, 20)
		Me.txtState.TabIndex = 4
		Me.txtState.Text = "WI"
		'
		'txtCity
		'
		Me.txtCity.AcceptsReturn = True
		Me.txtCity.BackColor = System.Drawing.SystemColors.Window
		Me.txtCity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtCity.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCity.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCity.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCity.Location = New System.Drawing.Point(104, 96)
		Me.txtCity.MaxLength = 50
		Me.txtCity.Name = "txtCity"
		Me.txtCity.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCity.Size = New System.Drawing.Size(206, 20)
		Me.txtCity.TabIndex = 3
		'
		'txtAddress
		'
		Me.txtAddress.AcceptsReturn = True
		Me.txtAddress.BackColor = System.Drawing.SystemColors.Window
		Me.txtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAddress.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAddress.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAddress.Location = New System.Drawing.Point(104, 72)
		Me.txtAddress.MaxLength = 50
		Me.txtAddress.Name = "txtAddress"
		Me.txtAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAddress.Size = New System.Drawing.Size(206, 20)
		Me.txtAddress.TabIndex = 2
		'
		'txtTreasurersName
		'
		Me.txtTreasurersName.AcceptsReturn = True
		Me.txtTreasurersName.BackColor = System.Drawing.SystemColors.Window
		Me.txtTreasurersName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtTreasurersName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTreasurersName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTreasurersName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTreasurersName.Location = New System.Drawing.Point(104, 48)
		Me.txtTreasurersName.MaxLength = 50
		Me.txtTreasurersName.Name = "txtTreasurersName"
		Me.txtTreasurersName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTreasurersName.Size = New System.Drawing.Size(206, 20)
		Me.txtTreasurersName.TabIndex = 1
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(65, 14)
		Me.Label1.TabIndex = 55
		Me.Label1.Text = "Municipality:"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(8, 144)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(44, 14)
		Me.Label6.TabIndex = 52
		Me.Label6.Text = "County:"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(8, 120)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(53, 14)
		Me.Label5.TabIndex = 51
		Me.Label5.Text = "State/Zip:"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 96)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(28, 14)
		Me.Label4.TabIndex = 50
		Me.Label4.Text = "City:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 72)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(52, 14)
		Me.Label3.TabIndex = 49
		Me.Label3.Text = "Address:"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 48)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(96, 14)
		Me.Label2.TabIndex = 48
		Me.Label2.Text = "Treasurer's Name:"
		'
		'_SSTab1_TabPage2
		'
		Me._SSTab1_TabPage2.Controls.Add(Me.Frame3)
		Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
		Me._SSTab1_TabPage2.Size = New System.Drawing.Size(617, 383)
		Me._SSTab1_TabPage2.TabIndex = 2
		Me._SSTab1_TabPage2.Text = "Zip Code Table"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.cmdZipRemove)
		Me.Frame3.Controls.Add(Me.cmdZipEdit)
		Me.Frame3.Controls.Add(Me.cmdZipAdd)
		Me.Frame3.Controls.Add(Me.lstZipCodeTable)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(24, 16)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(272, 328)
		Me.Frame3.TabIndex = 35
		Me.Frame3.TabStop = False
		'
		'cmdZipRemove
		'
		Me.cmdZipRemove.BackColor = System.Drawing.SystemColors.Control
		Me.cmdZipRemove.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdZipRemove.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdZipRemove.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdZipRemove.Location = New System.Drawing.Point(136, 296)
		Me.cmdZipRemove.Name = "cmdZipRemove"
		Me.cmdZipRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdZipRemove.Size = New System.Drawing.Size(65, 25)
		Me.cmdZipRemove.TabIndex = 13
		Me.cmdZipRemove.Text = "Remove"
		Me.cmdZipRemove.UseVisualStyleBackColor = False
		'
		'cmdZipEdit
		'
		Me.cmdZipEdit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdZipEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdZipEdit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdZipEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdZipEdit.Location = New System.Drawing.Point(72, 296)
		Me.cmdZipEdit.Name = "cmdZipEdit"
		Me.cmdZipEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdZipEdit.Size = New System.Drawing.Size(65, 25)
		Me.cmdZipEdit.TabIndex = 12
		Me.cmdZipEdit.Text = "Edit"
		Me.cmdZipEdit.UseVisualStyleBackColor = False
		'
		'cmdZipAdd
		'
		Me.cmdZipAdd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdZipAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdZipAdd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdZipAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdZipAdd.Location = New System.Drawing.Point(8, 296)
		Me.cmdZipAdd.Name = "cmdZipAdd"
		Me.cmdZipAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdZipAdd.Size = New System.Drawing.Size(65, 25)
		Me.cmdZipAdd.TabIndex = 11
		Me.cmdZipAdd.Text = "Add"
		Me.cmdZipAdd.UseVisualStyleBackColor = False
		'
		'lstZipCodeTable
		'
		Me.lstZipCodeTable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lstZipCodeTable.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.lstZipCodeTable.HideSelection = False
		Me.lstZipCodeTable.Location = New System.Drawing.Point(8, 16)
		Me.lstZipCodeTable.Name = "lstZipCodeTable"
		Me.lstZipCodeTable.Size = New System.Drawing.Size(255, 272)
		Me.lstZipCodeTable.Sorting = System.Windows.Forms.SortOrder.Ascending
		Me.lstZipCodeTable.TabIndex = 55
		Me.lstZipCodeTable.UseCompatibleStateImageBehavior = False
		Me.lstZipCodeTable.View = System.Windows.Forms.View.Details
		'
		'_SSTab1_TabPage3
		'
		Me._SSTab1_TabPage3.Controls.Add(Me.Frame4)
		Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
		Me._SSTab1_TabPage3.Size = New System.Drawing.Size(617, 383)
		Me._SSTab1_TabPage3.TabIndex = 3
		Me._SSTab1_TabPage3.Text = "Veterinarian Table"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.cmdVetRemove)
		Me.Frame4.Controls.Add(Me.cmdVetEdit)
		Me.Frame4.Controls.Add(Me.cmdVetAdd)
		Me.Frame4.Controls.Add(Me.lstVetNameTable)
		Me.Frame4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(24, 16)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(272, 329)
		Me.Frame4.TabIndex = 53
		Me.Frame4.TabStop = False
		'
		'cmdVetRemove
		'
		Me.cmdVetRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdVetRemove.BackColor = System.Drawing.SystemColors.Control
		Me.cmdVetRemove.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdVetRemove.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdVetRemove.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdVetRemove.Location = New System.Drawing.Point(136, 296)
		Me.cmdVetRemove.Name = "cmdVetRemove"
		Me.cmdVetRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdVetRemove.Size = New System.Drawing.Size(65, 25)
		Me.cmdVetRemove.TabIndex = 16
		Me.cmdVetRemove.Text = "Remove"
		Me.cmdVetRemove.UseVisualStyleBackColor = False
		'
		'cmdVetEdit
		'
		Me.cmdVetEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdVetEdit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdVetEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdVetEdit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdVetEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdVetEdit.Location = New System.Drawing.Point(72, 296)
		Me.cmdVetEdit.Name = "cmdVetEdit"
		Me.cmdVetEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdVetEdit.Size = New System.Drawing.Size(65, 25)
		Me.cmdVetEdit.TabIndex = 15
		Me.cmdVetEdit.Text = "Edit"
		Me.cmdVetEdit.UseVisualStyleBackColor = False
		'
		'cmdVetAdd
		'
		Me.cmdVetAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdVetAdd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdVetAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdVetAdd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdVetAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdVetAdd.Location = New System.Drawing.Point(8, 296)
		Me.cmdVetAdd.Name = "cmdVetAdd"
		Me.cmdVetAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdVetAdd.Size = New System.Drawing.Size(65, 25)
		Me.cmdVetAdd.TabIndex = 14
		Me.cmdVetAdd.Text = "Add"
		Me.cmdVetAdd.UseVisualStyleBackColor = False
		'
		'lstVetNameTable
		'
		Me.lstVetNameTable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lstVetNameTable.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.lstVetNameTable.HideSelection = False
		Me.lstVetNameTable.Location = New System.Drawing.Point(8, 16)
		Me.lstVetNameTable.Name = "lstVetNameTable"
		Me.lstVetNameTable.Size = New System.Drawing.Size(256, 272)
		Me.lstVetNameTable.Sorting = System.Windows.Forms.SortOrder.Ascending
		Me.lstVetNameTable.TabIndex = 54
		Me.lstVetNameTable.UseCompatibleStateImageBehavior = False
		Me.lstVetNameTable.View = System.Windows.Forms.View.Details
		'
		'_SSTab1_TabPage1
		'
		Me._SSTab1_TabPage1.Controls.Add(Me.Frame2)
		Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
		Me._SSTab1_TabPage1.Size = New System.Drawing.Size(617, 383)
		Me._SSTab1_TabPage1.TabIndex = 1
		Me._SSTab1_TabPage1.Text = "Printer"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.cboPrinter)
		Me.Frame2.Controls.Add(Me.chkPreviewReceipt)
		Me.Frame2.Controls.Add(Me.chkPreviewReports)
		Me.Frame2.Controls.Add(Me.txtCommentForReceipt)
		Me.Frame2.Controls.Add(Me.chkPrintHeadingOnLicenses)
		Me.Frame2.Controls.Add(Me.txtNumberOfLicensesToPrint)
		Me.Frame2.Controls.Add(Me.Label18)
		Me.Frame2.Controls.Add(Me.Label10)
		Me.Frame2.Controls.Add(Me.Label9)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(24, 16)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(513, 177)
		Me.Frame2.TabIndex = 42
		Me.Frame2.TabStop = False
		'
		'cboPrinter
		'
		Me.cboPrinter.BackColor = System.Drawing.SystemColors.Window
		Me.cboPrinter.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPrinter.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboPrinter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPrinter.Location = New System.Drawing.Point(48, 24)
		Me.cboPrinter.Name = "cboPrinter"
		Me.cboPrinter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboPrinter.Size = New System.Drawing.Size(457, 22)
		Me.cboPrinter.TabIndex = 71
		'
		'chkPreviewReceipt
		'
		Me.chkPreviewReceipt.BackColor = System.Drawing.SystemColors.Control
		Me.chkPreviewReceipt.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPreviewReceipt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkPreviewReceipt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPreviewReceipt.Location = New System.Drawing.Point(8, 96)
		Me.chkPreviewReceipt.Name = "chkPreviewReceipt"
		Me.chkPreviewReceipt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPreviewReceipt.Size = New System.Drawing.Size(177, 33)
		Me.chkPreviewReceipt.TabIndex = 10
		Me.chkPreviewReceipt.Text = "Preview Receipt"
		Me.chkPreviewReceipt.UseVisualStyleBackColor = False
		'
		'chkPreviewReports
		'
		Me.chkPreviewReports.BackColor = System.Drawing.SystemColors.Control
		Me.chkPreviewReports.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPreviewReports.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkPreviewReports.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPreviewReports.Location = New System.Drawing.Point(8, 72)
		Me.chkPreviewReports.Name = "chkPreviewReports"
		Me.chkPreviewReports.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPreviewReports.Size = New System.Drawing.Size(177, 33)
		Me.chkPreviewReports.TabIndex = 9
		Me.chkPreviewReports.Text = "Preview Reports"
		Me.chkPreviewReports.UseVisualStyleBackColor = False
		'
		'txtCommentForReceipt
		'
		Me.txtCommentForReceipt.AcceptsReturn = True
		Me.txtCommentForReceipt.BackColor = System.Drawing.SystemColors.Window
		Me.txtCommentForReceipt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtCommentForReceipt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCommentForReceipt.Enabled = False
		Me.txtCommentForReceipt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCommentForReceipt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCommentForReceipt.Location = New System.Drawing.Point(472, 144)
		Me.txtCommentForReceipt.MaxLength = 100
		Me.txtCommentForReceipt.Multiline = True
		Me.txtCommentForReceipt.Name = "txtCommentForReceipt"
		Me.txtCommentForReceipt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCommentForReceipt.Size = New System.Drawing.Size(33, 19)
		Me.txtCommentForReceipt.TabIndex = 44
		Me.txtCommentForReceipt.Visible = False
		'
		'chkPrintHeadingOnLicenses
		'
		Me.chkPrintHeadingOnLicenses.BackColor = System.Drawing.SystemColors.Control
		Me.chkPrintHeadingOnLicenses.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkPrintHeadingOnLicenses.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPrintHeadingOnLicenses.Enabled = False
		Me.chkPrintHeadingOnLicenses.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkPrintHeadingOnLicenses.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPrintHeadingOnLicenses.Location = New System.Drawing.Point(328, 136)
		Me.chkPrintHeadingOnLicenses.Name = "chkPrintHeadingOnLicenses"
		Me.chkPrintHeadingOnLicenses.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPrintHeadingOnLicenses.Size = New System.Drawing.Size(177, 33)
		Me.chkPrintHeadingOnLicenses.TabIndex = 43
		Me.chkPrintHeadingOnLicenses.Text = "Print Heading on Licenses:"
		Me.chkPrintHeadingOnLicenses.UseVisualStyleBackColor = False
		Me.chkPrintHeadingOnLicenses.Visible = False
		'
		'txtNumberOfLicensesToPrint
		'
		Me.txtNumberOfLicensesToPrint.AcceptsReturn = True
		Me.txtNumberOfLicensesToPrint.BackColor = System.Drawing.SystemColors.Window
		Me.txtNumberOfLicensesToPrint.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtNumberOfLicensesToPrint.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNumberOfLicensesToPrint.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNumberOfLicensesToPrint.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNumberOfLicensesToPrint.Location = New System.Drawing.Point(112, 48)
		Me.txtNumberOfLicensesToPrint.MaxLength = 0
		Me.txtNumberOfLicensesToPrint.Name = "txtNumberOfLicensesToPrint"
		Me.txtNumberOfLicensesToPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNumberOfLicensesToPrint.Size = New System.Drawing.Size(73, 20)
		Me.txtNumberOfLicensesToPrint.TabIndex = 8
		Me.txtNumberOfLicensesToPrint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(8, 24)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(41, 14)
		Me.Label18.TabIndex = 72
		Me.Label18.Text = "Printer:"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Enabled = False
		Me.Label10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(368, 152)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(137, 14)
		Me.Label10.TabIndex = 46
		Me.Label10.Text = "Comment for Each Receipt:"
		Me.Label10.Visible = False
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(8, 48)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(99, 14)
		Me.Label9.TabIndex = 45
		Me.Label9.Text = "# Licenses to Print:"
		'
		'_SSTab1_TabPage4
		'
		Me._SSTab1_TabPage4.Controls.Add(Me.Frame5)
		Me._SSTab1_TabPage4.Controls.Add(Me.Frame7)
		Me._SSTab1_TabPage4.Controls.Add(Me.frameCounty)
		Me._SSTab1_TabPage4.Controls.Add(Me.Label11)
		Me._SSTab1_TabPage4.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage4.Name = "_SSTab1_TabPage4"
		Me._SSTab1_TabPage4.Size = New System.Drawing.Size(617, 383)
		Me._SSTab1_TabPage4.TabIndex = 4
		Me._SSTab1_TabPage4.Text = "Tag Numbers"
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me.chkApplyLateFee)
		Me.Frame5.Controls.Add(Me.txtFromMonth)
		Me.Frame5.Controls.Add(Me.txtFromDay)
		Me.Frame5.Controls.Add(Me.txtToMonth)
		Me.Frame5.Controls.Add(Me.txtToDay)
		Me.Frame5.Controls.Add(Me.txtLateFee)
		Me.Frame5.Controls.Add(Me.Label7)
		Me.Frame5.Controls.Add(Me.Label8)
		Me.Frame5.Controls.Add(Me.Label14)
		Me.Frame5.Controls.Add(Me.Label16)
		Me.Frame5.Controls.Add(Me.Label17)
		Me.Frame5.Controls.Add(Me.Label15)
		Me.Frame5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(24, 136)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(313, 153)
		Me.Frame5.TabIndex = 64
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Late Fee - VALUES MUST BE FOR THIS YEAR ONLY"
		'
		'chkApplyLateFee
		'
		Me.chkApplyLateFee.BackColor = System.Drawing.SystemColors.Control
		Me.chkApplyLateFee.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkApplyLateFee.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkApplyLateFee.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkApplyLateFee.Location = New System.Drawing.Point(8, 16)
		Me.chkApplyLateFee.Name = "chkApplyLateFee"
		Me.chkApplyLateFee.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkApplyLateFee.Size = New System.Drawing.Size(289, 33)
		Me.chkApplyLateFee.TabIndex = 21
		Me.chkApplyLateFee.Text = "Apply late fee automatically for the following date range"
		Me.chkApplyLateFee.UseVisualStyleBackColor = False
		'
		'txtFromMonth
		'
		Me.txtFromMonth.AcceptsReturn = True
		Me.txtFromMonth.BackColor = System.Drawing.SystemColors.Window
		Me.txtFromMonth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtFromMonth.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFromMonth.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFromMonth.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFromMonth.Location = New System.Drawing.Point(8, 56)
		Me.txtFromMonth.MaxLength = 0
		Me.txtFromMonth.Name = "txtFromMonth"
		Me.txtFromMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFromMonth.Size = New System.Drawing.Size(30, 20)
		Me.txtFromMonth.TabIndex = 22
		Me.txtFromMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtFromDay
		'
		Me.txtFromDay.AcceptsReturn = True
		Me.txtFromDay.BackColor = System.Drawing.SystemColors.Window
		Me.txtFromDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtFromDay.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFromDay.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFromDay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFromDay.Location = New System.Drawing.Point(51, 56)
		Me.txtFromDay.MaxLength = 0
		Me.txtFromDay.Name = "txtFromDay"
		Me.txtFromDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFromDay.Size = New System.Drawing.Size(30, 20)
		Me.txtFromDay.TabIndex = 23
		Me.txtFromDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtToMonth
		'
		Me.txtToMonth.AcceptsReturn = True
		Me.txtToMonth.BackColor = System.Drawing.SystemColors.Window
		Me.txtToMonth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtToMonth.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtToMonth.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtToMonth.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtToMonth.Location = New System.Drawing.Point(128, 56)
		Me.txtToMonth.MaxLength = 0
		Me.txtToMonth.Name = "txtToMonth"
		Me.txtToMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtToMonth.Size = New System.Drawing.Size(30, 20)
		Me.txtToMonth.TabIndex = 24
		Me.txtToMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtToDay
		'
		Me.txtToDay.AcceptsReturn = True
		Me.txtToDay.BackColor = System.Drawing.SystemColors.Window
		Me.txtToDay.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtToDay.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtToDay.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtToDay.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtToDay.Location = New System.Drawing.Point(168, 56)
		Me.txtToDay.MaxLength = 0
		Me.txtToDay.Name = "txtToDay"
		Me.txtToDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtToDay.Size = New System.Drawing.Size(30, 20)
		Me.txtToDay.TabIndex = 25
		Me.txtToDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtLateFee
		'
		Me.txtLateFee.AcceptsReturn = True
		Me.txtLateFee.BackColor = System.Drawing.SystemColors.Window
		Me.txtLateFee.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtLateFee.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLateFee.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtLateFee.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLateFee.Location = New System.Drawing.Point(56, 112)
		Me.txtLateFee.MaxLength = 0
		Me.txtLateFee.Name = "txtLateFee"
		Me.txtLateFee.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLateFee.Size = New System.Drawing.Size(73, 20)
		Me.txtLateFee.TabIndex = 26
		Me.txtLateFee.Text = "$0.00"
		Me.txtLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(40, 56)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(10, 14)
		Me.Label7.TabIndex = 70
		Me.Label7.Text = "/"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(160, 56)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(10, 14)
		Me.Label8.TabIndex = 69
		Me.Label8.Text = "/"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(8, 80)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(58, 14)
		Me.Label14.TabIndex = 68
		Me.Label14.Text = "Month/Day"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(96, 56)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(16, 14)
		Me.Label16.TabIndex = 67
		Me.Label16.Text = "to"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(8, 112)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(52, 14)
		Me.Label17.TabIndex = 66
		Me.Label17.Text = "Late Fee:"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(128, 80)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(58, 14)
		Me.Label15.TabIndex = 65
		Me.Label15.Text = "Month/Day"
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.cmdDeleteAllCatsForYearYYYY)
		Me.Frame7.Controls.Add(Me.cmdDeleteAllDogsForYearYYYY)
		Me.Frame7.Controls.Add(Me.cmdDeleteAllMarkedForDeletion)
		Me.Frame7.Controls.Add(Me.cmdClearCheckNumbers)
		Me.Frame7.Controls.Add(Me.cmdClearLateFees)
		Me.Frame7.Controls.Add(Me.cmdClearCatTagNumbersGreaterThanX)
		Me.Frame7.Controls.Add(Me.cmdClearCatTagNumbers)
		Me.Frame7.Controls.Add(Me.cmdClearDogTagNumbersGreaterThanX)
		Me.Frame7.Controls.Add(Me.cmdClearDogTagNumbers)
		Me.Frame7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame7.Location = New System.Drawing.Point(344, 48)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(200, 241)
		Me.Frame7.TabIndex = 59
		Me.Frame7.TabStop = False
		'
		'cmdDeleteAllCatsForYearYYYY
		'
		Me.cmdDeleteAllCatsForYearYYYY.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDeleteAllCatsForYearYYYY.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDeleteAllCatsForYearYYYY.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDeleteAllCatsForYearYYYY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDeleteAllCatsForYearYYYY.Location = New System.Drawing.Point(16, 208)
		Me.cmdDeleteAllCatsForYearYYYY.Name = "cmdDeleteAllCatsForYearYYYY"
		Me.cmdDeleteAllCatsForYearYYYY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDeleteAllCatsForYearYYYY.Size = New System.Drawing.Size(168, 25)
		Me.cmdDeleteAllCatsForYearYYYY.TabIndex = 34
		Me.cmdDeleteAllCatsForYearYYYY.Text = "Delete all Cats for year YYYY"
		Me.cmdDeleteAllCatsForYearYYYY.UseVisualStyleBackColor = False
		'
		'cmdDeleteAllDogsForYearYYYY
		'
		Me.cmdDeleteAllDogsForYearYYYY.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDeleteAllDogsForYearYYYY.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDeleteAllDogsForYearYYYY.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDeleteAllDogsForYearYYYY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDeleteAllDogsForYearYYYY.Location = New System.Drawing.Point(16, 184)
		Me.cmdDeleteAllDogsForYearYYYY.Name = "cmdDeleteAllDogsForYearYYYY"
		Me.cmdDeleteAllDogsForYearYYYY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDeleteAllDogsForYearYYYY.Size = New System.Drawing.Size(168, 25)
		Me.cmdDeleteAllDogsForYearYYYY.TabIndex = 33
		Me.cmdDeleteAllDogsForYearYYYY.Text = "Delete all Dogs for year YYYY"
		Me.cmdDeleteAllDogsForYearYYYY.UseVisualStyleBackColor = False
		'
		'cmdDeleteAllMarkedForDeletion
		'
		Me.cmdDeleteAllMarkedForDeletion.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDeleteAllMarkedForDeletion.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDeleteAllMarkedForDeletion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDeleteAllMarkedForDeletion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDeleteAllMarkedForDeletion.Location = New System.Drawing.Point(16, 160)
		Me.cmdDeleteAllMarkedForDeletion.Name = "cmdDeleteAllMarkedForDeletion"
		Me.cmdDeleteAllMarkedForDeletion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDeleteAllMarkedForDeletion.Size = New System.Drawing.Size(168, 25)
		Me.cmdDeleteAllMarkedForDeletion.TabIndex = 32
		Me.cmdDeleteAllMarkedForDeletion.Text = "Delete all Marked for Deletion"
		Me.cmdDeleteAllMarkedForDeletion.UseVisualStyleBackColor = False
		'
		'cmdClearCheckNumbers
		'
		Me.cmdClearCheckNumbers.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClearCheckNumbers.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClearCheckNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClearCheckNumbers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClearCheckNumbers.Location = New System.Drawing.Point(16, 136)
		Me.cmdClearCheckNumbers.Name = "cmdClearCheckNumbers"
		Me.cmdClearCheckNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClearCheckNumbers.Size = New System.Drawing.Size(168, 25)
		Me.cmdClearCheckNumbers.TabIndex = 73
		Me.cmdClearCheckNumbers.Text = "Clear Check Numbers"
		Me.cmdClearCheckNumbers.UseVisualStyleBackColor = False
		'
		'cmdClearLateFees
		'
		Me.cmdClearLateFees.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClearLateFees.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClearLateFees.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClearLateFees.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClearLateFees.Location = New System.Drawing.Point(16, 112)
		Me.cmdClearLateFees.Name = "cmdClearLateFees"
		Me.cmdClearLateFees.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClearLateFees.Size = New System.Drawing.Size(168, 25)
		Me.cmdClearLateFees.TabIndex = 31
		Me.cmdClearLateFees.Text = "Clear Late Fees"
		Me.cmdClearLateFees.UseVisualStyleBackColor = False
		'
		'cmdClearCatTagNumbersGreaterThanX
		'
		Me.cmdClearCatTagNumbersGreaterThanX.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClearCatTagNumbersGreaterThanX.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClearCatTagNumbersGreaterThanX.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClearCatTagNumbersGreaterThanX.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClearCatTagNumbersGreaterThanX.Location = New System.Drawing.Point(16, 88)
		Me.cmdClearCatTagNumbersGreaterThanX.Name = "cmdClearCatTagNumbersGreaterThanX"
		Me.cmdClearCatTagNumbersGreaterThanX.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClearCatTagNumbersGreaterThanX.Size = New System.Drawing.Size(168, 25)
		Me.cmdClearCatTagNumbersGreaterThanX.TabIndex = 30
		Me.cmdClearCatTagNumbersGreaterThanX.Text = "Clear Cat Tag Numbers >=x"
		Me.cmdClearCatTagNumbersGreaterThanX.UseVisualStyleBackColor = False
		'
		'cmdClearCatTagNumbers
		'
		Me.cmdClearCatTagNumbers.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClearCatTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClearCatTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClearCatTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClearCatTagNumbers.Location = New System.Drawing.Point(16, 64)
		Me.cmdClearCatTagNumbers.Name = "cmdClearCatTagNumbers"
		Me.cmdClearCatTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClearCatTagNumbers.Size = New System.Drawing.Size(168, 25)
		Me.cmdClearCatTagNumbers.TabIndex = 29
		Me.cmdClearCatTagNumbers.Text = "Clear Cat Tag Numbers"
		Me.cmdClearCatTagNumbers.UseVisualStyleBackColor = False
		'
		'cmdClearDogTagNumbersGreaterThanX
		'
		Me.cmdClearDogTagNumbersGreaterThanX.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClearDogTagNumbersGreaterThanX.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClearDogTagNumbersGreaterThanX.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClearDogTagNumbersGreaterThanX.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClearDogTagNumbersGreaterThanX.Location = New System.Drawing.Point(16, 40)
		Me.cmdClearDogTagNumbersGreaterThanX.Name = "cmdClearDogTagNumbersGreaterThanX"
		Me.cmdClearDogTagNumbersGreaterThanX.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClearDogTagNumbersGreaterThanX.Size = New System.Drawing.Size(168, 25)
		Me.cmdClearDogTagNumbersGreaterThanX.TabIndex = 28
		Me.cmdClearDogTagNumbersGreaterThanX.Text = "Clear Dog Tag Numbers >=x"
		Me.cmdClearDogTagNumbersGreaterThanX.UseVisualStyleBackColor = False
		'
		'cmdClearDogTagNumbers
		'
		Me.cmdClearDogTagNumbers.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClearDogTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClearDogTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdClearDogTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClearDogTagNumbers.Location = New System.Drawing.Point(16, 16)
		Me.cmdClearDogTagNumbers.Name = "cmdClearDogTagNumbers"
		Me.cmdClearDogTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClearDogTagNumbers.Size = New System.Drawing.Size(168, 25)
		Me.cmdClearDogTagNumbers.TabIndex = 27
		Me.cmdClearDogTagNumbers.Text = "Clear Dog Tag Numbers"
		Me.cmdClearDogTagNumbers.UseVisualStyleBackColor = False
		'
		'frameCounty
		'
		Me.frameCounty.BackColor = System.Drawing.SystemColors.Control
		Me.frameCounty.Controls.Add(Me.optEachTypeofPetHasitsOwnTagNumbers)
		Me.frameCounty.Controls.Add(Me.optAllPetsUsetheSameTagNumbers)
		Me.frameCounty.Controls.Add(Me.txtStartingCatTagNumber)
		Me.frameCounty.Controls.Add(Me.txtStartingDogTagNumber)
		Me.frameCounty.Controls.Add(Me.Label13)
		Me.frameCounty.Controls.Add(Me.Label12)
		Me.frameCounty.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frameCounty.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frameCounty.Location = New System.Drawing.Point(24, 16)
		Me.frameCounty.Name = "frameCounty"
		Me.frameCounty.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameCounty.Size = New System.Drawing.Size(313, 113)
		Me.frameCounty.TabIndex = 56
		Me.frameCounty.TabStop = False
		'
		'optEachTypeofPetHasitsOwnTagNumbers
		'
		Me.optEachTypeofPetHasitsOwnTagNumbers.BackColor = System.Drawing.SystemColors.Control
		Me.optEachTypeofPetHasitsOwnTagNumbers.Checked = True
		Me.optEachTypeofPetHasitsOwnTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
		Me.optEachTypeofPetHasitsOwnTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optEachTypeofPetHasitsOwnTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optEachTypeofPetHasitsOwnTagNumbers.Location = New System.Drawing.Point(16, 64)
		Me.optEachTypeofPetHasitsOwnTagNumbers.Name = "optEachTypeofPetHasitsOwnTagNumbers"
		Me.optEachTypeofPetHasitsOwnTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optEachTypeofPetHasitsOwnTagNumbers.Size = New System.Drawing.Size(241, 17)
		Me.optEachTypeofPetHasitsOwnTagNumbers.TabIndex = 19
		Me.optEachTypeofPetHasitsOwnTagNumbers.TabStop = True
		Me.optEachTypeofPetHasitsOwnTagNumbers.Text = "Each Type of Pet Has it's Own Tag Numbers"
		Me.optEachTypeofPetHasitsOwnTagNumbers.UseVisualStyleBackColor = False
		'
		'optAllPetsUsetheSameTagNumbers
		'
		Me.optAllPetsUsetheSameTagNumbers.BackColor = System.Drawing.SystemColors.Control
		Me.optAllPetsUsetheSameTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
		Me.optAllPetsUsetheSameTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAllPetsUsetheSameTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAllPetsUsetheSameTagNumbers.Location = New System.Drawing.Point(16, 80)
		Me.optAllPetsUsetheSameTagNumbers.Name = "optAllPetsUsetheSameTagNumbers"
		Me.optAllPetsUsetheSameTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optAllPetsUsetheSameTagNumbers.Size = New System.Drawing.Size(241, 25)
		Me.optAllPetsUsetheSameTagNumbers.TabIndex = 20
		Me.optAllPetsUsetheSameTagNumbers.TabStop = True
		Me.optAllPetsUsetheSameTagNumbers.Text = "All Pets Use the Same Tag Numbers"
		Me.optAllPetsUsetheSameTagNumbers.UseVisualStyleBackColor = False
		'
		'txtStartingCatTagNumber
		'
		Me.txtStartingCatTagNumber.AcceptsReturn = True
		Me.txtStartingCatTagNumber.BackColor = System.Drawing.SystemColors.Window
		Me.txtStartingCatTagNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtStartingCatTagNumber.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStartingCatTagNumber.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStartingCatTagNumber.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStartingCatTagNumber.Location = New System.Drawing.Point(160, 40)
		Me.txtStartingCatTagNumber.MaxLength = 0
		Me.txtStartingCatTagNumber.Name = "txtStartingCatTagNumber"
		Me.txtStartingCatTagNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStartingCatTagNumber.Size = New System.Drawing.Size(65, 20)
		Me.txtStartingCatTagNumber.TabIndex = 18
		Me.txtStartingCatTagNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtStartingDogTagNumber
		'
		Me.txtStartingDogTagNumber.AcceptsReturn = True
		Me.txtStartingDogTagNumber.BackColor = System.Drawing.SystemColors.Window
		Me.txtStartingDogTagNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtStartingDogTagNumber.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtStartingDogTagNumber.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStartingDogTagNumber.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtStartingDogTagNumber.Location = New System.Drawing.Point(160, 16)
		Me.txtStartingDogTagNumber.MaxLength = 0
		Me.txtStartingDogTagNumber.Name = "txtStartingDogTagNumber"
		Me.txtStartingDogTagNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtStartingDogTagNumber.Size = New System.Drawing.Size(65, 20)
		Me.txtStartingDogTagNumber.TabIndex = 17
		Me.txtStartingDogTagNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(16, 40)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(126, 14)
		Me.Label13.TabIndex = 58
		Me.Label13.Text = "Starting Cat Tag Number:"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(16, 16)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(129, 14)
		Me.Label12.TabIndex = 57
		Me.Label12.Text = "Starting Dog Tag Number:"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label11.Location = New System.Drawing.Point(344, 8)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(263, 45)
		Me.Label11.TabIndex = 62
		Me.Label11.Text = "NOTE: If 'All Pets Use the Same Tag Numbers' is selected, both cats and dogs will " & _
            "use the dog tag numbers."
		'
		'_SSTab1_TabPage5
		'
		Me._SSTab1_TabPage5.Controls.Add(Me.Frame8)
		Me._SSTab1_TabPage5.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage5.Name = "_SSTab1_TabPage5"
		Me._SSTab1_TabPage5.Size = New System.Drawing.Size(617, 383)
		Me._SSTab1_TabPage5.TabIndex = 5
		Me._SSTab1_TabPage5.Text = "Sex Types, Fees, and Allocations"
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.cmdSexTypesRemove)
		Me.Frame8.Controls.Add(Me.cmdSexTypesEdit)
		Me.Frame8.Controls.Add(Me.cmdSexTypesAdd)
		Me.Frame8.Controls.Add(Me.lstSexTypesAndFees)
		Me.Frame8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.Location = New System.Drawing.Point(24, 16)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(569, 328)
		Me.Frame8.TabIndex = 60
		Me.Frame8.TabStop = False
		'
		'cmdSexTypesRemove
		'
		Me.cmdSexTypesRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdSexTypesRemove.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSexTypesRemove.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSexTypesRemove.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSexTypesRemove.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSexTypesRemove.Location = New System.Drawing.Point(136, 296)
		Me.cmdSexTypesRemove.Name = "cmdSexTypesRemove"
		Me.cmdSexTypesRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSexTypesRemove.Size = New System.Drawing.Size(65, 25)
		Me.cmdSexTypesRemove.TabIndex = 38
		Me.cmdSexTypesRemove.Text = "Remove"
		Me.cmdSexTypesRemove.UseVisualStyleBackColor = False
		'
		'cmdSexTypesEdit
		'
		Me.cmdSexTypesEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdSexTypesEdit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSexTypesEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSexTypesEdit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSexTypesEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSexTypesEdit.Location = New System.Drawing.Point(72, 296)
		Me.cmdSexTypesEdit.Name = "cmdSexTypesEdit"
		Me.cmdSexTypesEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSexTypesEdit.Size = New System.Drawing.Size(65, 25)
		Me.cmdSexTypesEdit.TabIndex = 37
		Me.cmdSexTypesEdit.Text = "Edit"
		Me.cmdSexTypesEdit.UseVisualStyleBackColor = False
		'
		'cmdSexTypesAdd
		'
		Me.cmdSexTypesAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdSexTypesAdd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSexTypesAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSexTypesAdd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSexTypesAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSexTypesAdd.Location = New System.Drawing.Point(8, 296)
		Me.cmdSexTypesAdd.Name = "cmdSexTypesAdd"
		Me.cmdSexTypesAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSexTypesAdd.Size = New System.Drawing.Size(65, 25)
		Me.cmdSexTypesAdd.TabIndex = 36
		Me.cmdSexTypesAdd.Text = "Add"
		Me.cmdSexTypesAdd.UseVisualStyleBackColor = False
		'
		'lstSexTypesAndFees
		'
		Me.lstSexTypesAndFees.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lstSexTypesAndFees.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.lstSexTypesAndFees.HideSelection = False
		Me.lstSexTypesAndFees.Location = New System.Drawing.Point(8, 16)
		Me.lstSexTypesAndFees.Name = "lstSexTypesAndFees"
		Me.lstSexTypesAndFees.Size = New System.Drawing.Size(552, 271)
		Me.lstSexTypesAndFees.Sorting = System.Windows.Forms.SortOrder.Ascending
		Me.lstSexTypesAndFees.TabIndex = 61
		Me.lstSexTypesAndFees.UseCompatibleStateImageBehavior = False
		Me.lstSexTypesAndFees.View = System.Windows.Forms.View.Details
		'
		'_SSTab1_TabPage6
		'
		Me._SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
		Me._SSTab1_TabPage6.Controls.Add(Me.GroupBox1)
		Me._SSTab1_TabPage6.Location = New System.Drawing.Point(4, 22)
		Me._SSTab1_TabPage6.Name = "_SSTab1_TabPage6"
		Me._SSTab1_TabPage6.Padding = New System.Windows.Forms.Padding(3)
		Me._SSTab1_TabPage6.Size = New System.Drawing.Size(617, 383)
		Me._SSTab1_TabPage6.TabIndex = 6
		Me._SSTab1_TabPage6.Text = "Other Settings"
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Controls.Add(Me.chkAutoUpdate)
		Me.GroupBox1.Controls.Add(Me.Label19)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox1.Location = New System.Drawing.Point(16, 17)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox1.Size = New System.Drawing.Size(326, 233)
		Me.GroupBox1.TabIndex = 48
		Me.GroupBox1.TabStop = False
		'
		'chkAutoUpdate
		'
		Me.chkAutoUpdate.AutoSize = True
		Me.chkAutoUpdate.Location = New System.Drawing.Point(15, 19)
		Me.chkAutoUpdate.Name = "chkAutoUpdate"
		Me.chkAutoUpdate.Size = New System.Drawing.Size(233, 18)
		Me.chkAutoUpdate.TabIndex = 58
		Me.chkAutoUpdate.Text = "Automatically check for updates on startup"
		Me.chkAutoUpdate.UseVisualStyleBackColor = True
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(33, 34)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(150, 14)
		Me.Label19.TabIndex = 59
		Me.Label19.Text = "(requires internet connection)"
		'
		'frmSystemSetup
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(640, 486)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdSave)
		Me.Controls.Add(Me.SSTab1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSystemSetup"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "System Setup"
		Me.SSTab1.ResumeLayout(False)
		Me._SSTab1_TabPage0.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me._SSTab1_TabPage2.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me._SSTab1_TabPage3.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me._SSTab1_TabPage1.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me._SSTab1_TabPage4.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me.Frame5.PerformLayout()
		Me.Frame7.ResumeLayout(False)
		Me.frameCounty.ResumeLayout(False)
		Me.frameCounty.PerformLayout()
		Me._SSTab1_TabPage5.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me._SSTab1_TabPage6.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
