Partial Class frmAddEditSexTypeAllocation
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	Private components As System.ComponentModel.IContainer
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAddEditSexTypeAllocation))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.optCat = New System.Windows.Forms.RadioButton
		Me.optDog = New System.Windows.Forms.RadioButton
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.txtSplit4Desc = New System.Windows.Forms.TextBox
		Me.txtSplit4 = New System.Windows.Forms.TextBox
		Me.txtSplit3Desc = New System.Windows.Forms.TextBox
		Me.txtSplit3 = New System.Windows.Forms.TextBox
		Me.txtSplit2Desc = New System.Windows.Forms.TextBox
		Me.txtSplit2 = New System.Windows.Forms.TextBox
		Me.txtSplit1Desc = New System.Windows.Forms.TextBox
		Me.txtSplit1 = New System.Windows.Forms.TextBox
		Me.txtFee = New System.Windows.Forms.TextBox
		Me.txtSexType = New System.Windows.Forms.TextBox
		Me.cmdOK = New System.Windows.Forms.Button
		Me.lblDesc4 = New System.Windows.Forms.Label
		Me.lblSplit4 = New System.Windows.Forms.Label
		Me.lblDesc3 = New System.Windows.Forms.Label
		Me.lblSplit3 = New System.Windows.Forms.Label
		Me.lblDesc2 = New System.Windows.Forms.Label
		Me.lblSplit2 = New System.Windows.Forms.Label
		Me.lblDesc1 = New System.Windows.Forms.Label
		Me.lblSplit1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Label3)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.Color.Red
		Me.Frame2.Location = New System.Drawing.Point(184, 144)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(353, 65)
		Me.Frame2.TabIndex = 25
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "NOTE"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Red
		Me.Label3.Location = New System.Drawing.Point(16, 16)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(329, 33)
		Me.Label3.TabIndex = 26
		Me.Label3.Text = "ALWAYS USE SPLIT 1 FOR THE COUNTY FEE.  IT WILL NOT BE SUMMED PROPERLY OTHERWISE."
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.optCat)
		Me.Frame1.Controls.Add(Me.optDog)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(328, 16)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(145, 41)
		Me.Frame1.TabIndex = 24
		Me.Frame1.TabStop = False
		'
		'optCat
		'
		Me.optCat.BackColor = System.Drawing.SystemColors.Control
		Me.optCat.Cursor = System.Windows.Forms.Cursors.Default
		Me.optCat.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optCat.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optCat.Location = New System.Drawing.Point(80, 16)
		Me.optCat.Name = "optCat"
		Me.optCat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optCat.Size = New System.Drawing.Size(57, 17)
		Me.optCat.TabIndex = 3
		Me.optCat.TabStop = True
		Me.optCat.Text = "Cat"
		'
		'optDog
		'
		Me.optDog.BackColor = System.Drawing.SystemColors.Control
		Me.optDog.Checked = True
		Me.optDog.Cursor = System.Windows.Forms.Cursors.Default
		Me.optDog.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optDog.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDog.Location = New System.Drawing.Point(8, 16)
		Me.optDog.Name = "optDog"
		Me.optDog.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optDog.Size = New System.Drawing.Size(57, 17)
		Me.optDog.TabIndex = 2
		Me.optDog.TabStop = True
		Me.optDog.Text = "Dog"
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
		Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdCancel.Location = New System.Drawing.Point(88, 144)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 57)
		Me.cmdCancel.TabIndex = 23
		Me.cmdCancel.Text = "&Cancel"
		Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'txtSplit4Desc
		'
		Me.txtSplit4Desc.AcceptsReturn = True
		Me.txtSplit4Desc.AutoSize = False
		Me.txtSplit4Desc.BackColor = System.Drawing.SystemColors.Window
		Me.txtSplit4Desc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSplit4Desc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSplit4Desc.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSplit4Desc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSplit4Desc.Location = New System.Drawing.Point(488, 120)
		Me.txtSplit4Desc.MaxLength = 0
		Me.txtSplit4Desc.Name = "txtSplit4Desc"
		Me.txtSplit4Desc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSplit4Desc.Size = New System.Drawing.Size(153, 19)
		Me.txtSplit4Desc.TabIndex = 11
		Me.txtSplit4Desc.Text = ""
		'
		'txtSplit4
		'
		Me.txtSplit4.AcceptsReturn = True
		Me.txtSplit4.AutoSize = False
		Me.txtSplit4.BackColor = System.Drawing.SystemColors.Window
		Me.txtSplit4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSplit4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSplit4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSplit4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSplit4.Location = New System.Drawing.Point(488, 80)
		Me.txtSplit4.MaxLength = 0
		Me.txtSplit4.Name = "txtSplit4"
		Me.txtSplit4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSplit4.Size = New System.Drawing.Size(81, 19)
		Me.txtSplit4.TabIndex = 10
		Me.txtSplit4.Text = "0"
		Me.txtSplit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtSplit3Desc
		'
		Me.txtSplit3Desc.AcceptsReturn = True
		Me.txtSplit3Desc.AutoSize = False
		Me.txtSplit3Desc.BackColor = System.Drawing.SystemColors.Window
		Me.txtSplit3Desc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSplit3Desc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSplit3Desc.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSplit3Desc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSplit3Desc.Location = New System.Drawing.Point(328, 120)
		Me.txtSplit3Desc.MaxLength = 0
		Me.txtSplit3Desc.Name = "txtSplit3Desc"
		Me.txtSplit3Desc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSplit3Desc.Size = New System.Drawing.Size(153, 19)
		Me.txtSplit3Desc.TabIndex = 9
		Me.txtSplit3Desc.Text = ""
		'
		'txtSplit3
		'
		Me.txtSplit3.AcceptsReturn = True
		Me.txtSplit3.AutoSize = False
		Me.txtSplit3.BackColor = System.Drawing.SystemColors.Window
		Me.txtSplit3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSplit3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSplit3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSplit3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSplit3.Location = New System.Drawing.Point(328, 80)
		Me.txtSplit3.MaxLength = 0
		Me.txtSplit3.Name = "txtSplit3"
		Me.txtSplit3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSplit3.Size = New System.Drawing.Size(81, 19)
		Me.txtSplit3.TabIndex = 8
		Me.txtSplit3.Text = "0"
		Me.txtSplit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtSplit2Desc
		'
		Me.txtSplit2Desc.AcceptsReturn = True
		Me.txtSplit2Desc.AutoSize = False
		Me.txtSplit2Desc.BackColor = System.Drawing.SystemColors.Window
		Me.txtSplit2Desc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSplit2Desc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSplit2Desc.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSplit2Desc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSplit2Desc.Location = New System.Drawing.Point(168, 120)
		Me.txtSplit2Desc.MaxLength = 0
		Me.txtSplit2Desc.Name = "txtSplit2Desc"
		Me.txtSplit2Desc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSplit2Desc.Size = New System.Drawing.Size(153, 19)
		Me.txtSplit2Desc.TabIndex = 7
		Me.txtSplit2Desc.Text = ""
		'
		'txtSplit2
		'
		Me.txtSplit2.AcceptsReturn = True
		Me.txtSplit2.AutoSize = False
		Me.txtSplit2.BackColor = System.Drawing.SystemColors.Window
		Me.txtSplit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSplit2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSplit2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSplit2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSplit2.Location = New System.Drawing.Point(168, 80)
		Me.txtSplit2.MaxLength = 0
		Me.txtSplit2.Name = "txtSplit2"
		Me.txtSplit2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSplit2.Size = New System.Drawing.Size(81, 19)
		Me.txtSplit2.TabIndex = 6
		Me.txtSplit2.Text = "0"
		Me.txtSplit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtSplit1Desc
		'
		Me.txtSplit1Desc.AcceptsReturn = True
		Me.txtSplit1Desc.AutoSize = False
		Me.txtSplit1Desc.BackColor = System.Drawing.SystemColors.Window
		Me.txtSplit1Desc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSplit1Desc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSplit1Desc.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSplit1Desc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSplit1Desc.Location = New System.Drawing.Point(8, 120)
		Me.txtSplit1Desc.MaxLength = 0
		Me.txtSplit1Desc.Name = "txtSplit1Desc"
		Me.txtSplit1Desc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSplit1Desc.Size = New System.Drawing.Size(153, 19)
		Me.txtSplit1Desc.TabIndex = 5
		Me.txtSplit1Desc.Text = ""
		'
		'txtSplit1
		'
		Me.txtSplit1.AcceptsReturn = True
		Me.txtSplit1.AutoSize = False
		Me.txtSplit1.BackColor = System.Drawing.SystemColors.Window
		Me.txtSplit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSplit1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSplit1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSplit1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSplit1.Location = New System.Drawing.Point(8, 80)
		Me.txtSplit1.MaxLength = 0
		Me.txtSplit1.Name = "txtSplit1"
		Me.txtSplit1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSplit1.Size = New System.Drawing.Size(81, 19)
		Me.txtSplit1.TabIndex = 4
		Me.txtSplit1.Text = "0"
		Me.txtSplit1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtFee
		'
		Me.txtFee.AcceptsReturn = True
		Me.txtFee.AutoSize = False
		Me.txtFee.BackColor = System.Drawing.SystemColors.Window
		Me.txtFee.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtFee.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFee.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFee.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFee.Location = New System.Drawing.Point(168, 32)
		Me.txtFee.MaxLength = 0
		Me.txtFee.Name = "txtFee"
		Me.txtFee.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFee.Size = New System.Drawing.Size(81, 19)
		Me.txtFee.TabIndex = 1
		Me.txtFee.Text = "0"
		'
		'txtSexType
		'
		Me.txtSexType.AcceptsReturn = True
		Me.txtSexType.AutoSize = False
		Me.txtSexType.BackColor = System.Drawing.SystemColors.Window
		Me.txtSexType.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtSexType.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSexType.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSexType.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSexType.Location = New System.Drawing.Point(8, 32)
		Me.txtSexType.MaxLength = 0
		Me.txtSexType.Name = "txtSexType"
		Me.txtSexType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSexType.Size = New System.Drawing.Size(153, 19)
		Me.txtSexType.TabIndex = 0
		Me.txtSexType.Text = ""
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
		Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdOK.Location = New System.Drawing.Point(8, 144)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(81, 57)
		Me.cmdOK.TabIndex = 13
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'lblDesc4
		'
		Me.lblDesc4.AutoSize = True
		Me.lblDesc4.BackColor = System.Drawing.SystemColors.Control
		Me.lblDesc4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDesc4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDesc4.Location = New System.Drawing.Point(488, 104)
		Me.lblDesc4.Name = "lblDesc4"
		Me.lblDesc4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDesc4.Size = New System.Drawing.Size(59, 16)
		Me.lblDesc4.TabIndex = 22
		Me.lblDesc4.Text = "Description"
		'
		'lblSplit4
		'
		Me.lblSplit4.AutoSize = True
		Me.lblSplit4.BackColor = System.Drawing.SystemColors.Control
		Me.lblSplit4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSplit4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSplit4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSplit4.Location = New System.Drawing.Point(488, 64)
		Me.lblSplit4.Name = "lblSplit4"
		Me.lblSplit4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSplit4.Size = New System.Drawing.Size(35, 16)
		Me.lblSplit4.TabIndex = 21
		Me.lblSplit4.Text = "Split 4"
		'
		'lblDesc3
		'
		Me.lblDesc3.AutoSize = True
		Me.lblDesc3.BackColor = System.Drawing.SystemColors.Control
		Me.lblDesc3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDesc3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDesc3.Location = New System.Drawing.Point(328, 104)
		Me.lblDesc3.Name = "lblDesc3"
		Me.lblDesc3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDesc3.Size = New System.Drawing.Size(59, 16)
		Me.lblDesc3.TabIndex = 20
		Me.lblDesc3.Text = "Description"
		'
		'lblSplit3
		'
		Me.lblSplit3.AutoSize = True
		Me.lblSplit3.BackColor = System.Drawing.SystemColors.Control
		Me.lblSplit3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSplit3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSplit3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSplit3.Location = New System.Drawing.Point(328, 64)
		Me.lblSplit3.Name = "lblSplit3"
		Me.lblSplit3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSplit3.Size = New System.Drawing.Size(35, 16)
		Me.lblSplit3.TabIndex = 19
		Me.lblSplit3.Text = "Split 3"
		'
		'lblDesc2
		'
		Me.lblDesc2.AutoSize = True
		Me.lblDesc2.BackColor = System.Drawing.SystemColors.Control
		Me.lblDesc2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDesc2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDesc2.Location = New System.Drawing.Point(168, 104)
		Me.lblDesc2.Name = "lblDesc2"
		Me.lblDesc2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDesc2.Size = New System.Drawing.Size(59, 16)
		Me.lblDesc2.TabIndex = 18
		Me.lblDesc2.Text = "Description"
		'
		'lblSplit2
		'
		Me.lblSplit2.AutoSize = True
		Me.lblSplit2.BackColor = System.Drawing.SystemColors.Control
		Me.lblSplit2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSplit2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSplit2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSplit2.Location = New System.Drawing.Point(168, 64)
		Me.lblSplit2.Name = "lblSplit2"
		Me.lblSplit2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSplit2.Size = New System.Drawing.Size(35, 16)
		Me.lblSplit2.TabIndex = 17
		Me.lblSplit2.Text = "Split 2"
		'
		'lblDesc1
		'
		Me.lblDesc1.AutoSize = True
		Me.lblDesc1.BackColor = System.Drawing.SystemColors.Control
		Me.lblDesc1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDesc1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDesc1.Location = New System.Drawing.Point(8, 104)
		Me.lblDesc1.Name = "lblDesc1"
		Me.lblDesc1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDesc1.Size = New System.Drawing.Size(59, 16)
		Me.lblDesc1.TabIndex = 16
		Me.lblDesc1.Text = "Description"
		'
		'lblSplit1
		'
		Me.lblSplit1.AutoSize = True
		Me.lblSplit1.BackColor = System.Drawing.SystemColors.Control
		Me.lblSplit1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSplit1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSplit1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSplit1.Location = New System.Drawing.Point(8, 64)
		Me.lblSplit1.Name = "lblSplit1"
		Me.lblSplit1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSplit1.Size = New System.Drawing.Size(35, 16)
		Me.lblSplit1.TabIndex = 15
		Me.lblSplit1.Text = "Split 1"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(168, 16)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(23, 16)
		Me.Label2.TabIndex = 14
		Me.Label2.Text = "Fee"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(50, 16)
		Me.Label1.TabIndex = 12
		Me.Label1.Text = "Sex Type"
		'
		'frmAddEditSexTypeAllocation
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(651, 215)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.txtSplit4Desc)
		Me.Controls.Add(Me.txtSplit4)
		Me.Controls.Add(Me.txtSplit3Desc)
		Me.Controls.Add(Me.txtSplit3)
		Me.Controls.Add(Me.txtSplit2Desc)
		Me.Controls.Add(Me.txtSplit2)
		Me.Controls.Add(Me.txtSplit1Desc)
		Me.Controls.Add(Me.txtSplit1)
		Me.Controls.Add(Me.txtFee)
		Me.Controls.Add(Me.txtSexType)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.lblDesc4)
		Me.Controls.Add(Me.lblSplit4)
		Me.Controls.Add(Me.lblDesc3)
		Me.Controls.Add(Me.lblSplit3)
		Me.Controls.Add(Me.lblDesc2)
		Me.Controls.Add(Me.lblSplit2)
		Me.Controls.Add(Me.lblDesc1)
		Me.Controls.Add(Me.lblSplit1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "frmAddEditSexTypeAllocation"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Add Sex Type, Fees, and Allocations"
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents optCat As System.Windows.Forms.RadioButton
	Public WithEvents optDog As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents txtSplit4Desc As System.Windows.Forms.TextBox
	Public WithEvents txtSplit4 As System.Windows.Forms.TextBox
	Public WithEvents txtSplit3Desc As System.Windows.Forms.TextBox
	Public WithEvents txtSplit3 As System.Windows.Forms.TextBox
	Public WithEvents txtSplit2Desc As System.Windows.Forms.TextBox
	Public WithEvents txtSplit2 As System.Windows.Forms.TextBox
	Public WithEvents txtSplit1Desc As System.Windows.Forms.TextBox
	Public WithEvents txtSplit1 As System.Windows.Forms.TextBox
	Public WithEvents txtFee As System.Windows.Forms.TextBox
	Public WithEvents txtSexType As System.Windows.Forms.TextBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents lblDesc4 As System.Windows.Forms.Label
	Public WithEvents lblSplit4 As System.Windows.Forms.Label
	Public WithEvents lblDesc3 As System.Windows.Forms.Label
	Public WithEvents lblSplit3 As System.Windows.Forms.Label
	Public WithEvents lblDesc2 As System.Windows.Forms.Label
	Public WithEvents lblSplit2 As System.Windows.Forms.Label
	Public WithEvents lblDesc1 As System.Windows.Forms.Label
	Public WithEvents lblSplit1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
#End Region 
End Class
