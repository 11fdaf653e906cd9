Partial Class frmPet
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdReprint = New System.Windows.Forms.Button
        Me.cmdSaveOnly = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRabiesVaccinationExpirationDateYear = New System.Windows.Forms.TextBox
        Me.txtRabiesVaccinationExpirationDateDay = New System.Windows.Forms.TextBox
        Me.txtRabiesVaccinationDateYear = New System.Windows.Forms.TextBox
        Me.txtRabiesVaccinationDateDay = New System.Windows.Forms.TextBox
        Me.txtRabiesVaccinationExpirationDateMonth = New System.Windows.Forms.TextBox
        Me.txtRabiesVaccinationDateMonth = New System.Windows.Forms.TextBox
        Me.txtVaccineSerialNum = New System.Windows.Forms.TextBox
        Me.cboVet = New System.Windows.Forms.ComboBox
        Me.txtVaccineManufacturer = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmdNewVet = New System.Windows.Forms.Button
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.txtLateFee = New System.Windows.Forms.TextBox
        Me.txtCheckNum = New System.Windows.Forms.TextBox
        Me.lblTotalPaid = New System.Windows.Forms.Label
        Me.lblLicenseFee = New System.Windows.Forms.Label
        Me.lblLicenseExpDate = New System.Windows.Forms.Label
        Me.lblLicenseDate = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.framePet = New System.Windows.Forms.GroupBox
        Me.txtMicroChipNumber = New System.Windows.Forms.TextBox
        Me.chkMarkedForDeletion = New System.Windows.Forms.CheckBox
        Me.txtAnimalID = New System.Windows.Forms.TextBox
        Me.cboPetSexType = New System.Windows.Forms.ComboBox
        Me.txtBreed = New System.Windows.Forms.TextBox
        Me.txtPetColor = New System.Windows.Forms.TextBox
        Me.txtPetName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblTagNum = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cmdOwnerSearch = New System.Windows.Forms.Button
        Me.txtOwnerID = New System.Windows.Forms.TextBox
        Me.cmdAddNew = New System.Windows.Forms.Button
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.lblPhone = New System.Windows.Forms.Label
        Me.lblZip = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Frame3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.framePet.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancel.Location = New System.Drawing.Point(200, 80)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(185, 57)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.Text = "&Cancel/Exit"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdDelete.Location = New System.Drawing.Point(200, 16)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(185, 57)
        Me.cmdDelete.TabIndex = 12
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdReprint
        '
        Me.cmdReprint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReprint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReprint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReprint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReprint.Image = CType(resources.GetObject("cmdReprint.Image"), System.Drawing.Image)
        Me.cmdReprint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdReprint.Location = New System.Drawing.Point(8, 144)
        Me.cmdReprint.Name = "cmdReprint"
        Me.cmdReprint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReprint.Size = New System.Drawing.Size(185, 57)
        Me.cmdReprint.TabIndex = 11
        Me.cmdReprint.Text = "&Reprint Old License"
        Me.cmdReprint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdSaveOnly
        '
        Me.cmdSaveOnly.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveOnly.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveOnly.Image = CType(resources.GetObject("cmdSaveOnly.Image"), System.Drawing.Image)
        Me.cmdSaveOnly.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSaveOnly.Location = New System.Drawing.Point(8, 80)
        Me.cmdSaveOnly.Name = "cmdSaveOnly"
        Me.cmdSaveOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveOnly.Size = New System.Drawing.Size(185, 57)
        Me.cmdSaveOnly.TabIndex = 10
        Me.cmdSaveOnly.Text = "&Save Only"
        Me.cmdSaveOnly.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSave.Location = New System.Drawing.Point(8, 16)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(185, 57)
        Me.cmdSave.TabIndex = 9
        Me.cmdSave.Text = "Save And Print New &License"
        Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txtComment)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 456)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(392, 57)
        Me.Frame3.TabIndex = 6
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Comment"
        '
        'txtComment
        '
        Me.txtComment.AcceptsReturn = True
        Me.txtComment.AutoSize = False
        Me.txtComment.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComment.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment.Location = New System.Drawing.Point(8, 16)
        Me.txtComment.MaxLength = 100
        Me.txtComment.Name = "txtComment"
        Me.txtComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComment.Size = New System.Drawing.Size(376, 19)
        Me.txtComment.TabIndex = 25
        Me.txtComment.Text = ""
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Label12)
        Me.Frame5.Controls.Add(Me.Label11)
        Me.Frame5.Controls.Add(Me.Label10)
        Me.Frame5.Controls.Add(Me.Label9)
        Me.Frame5.Controls.Add(Me.txtRabiesVaccinationExpirationDateYear)
        Me.Frame5.Controls.Add(Me.txtRabiesVaccinationExpirationDateDay)
        Me.Frame5.Controls.Add(Me.txtRabiesVaccinationDateYear)
        Me.Frame5.Controls.Add(Me.txtRabiesVaccinationDateDay)
        Me.Frame5.Controls.Add(Me.txtRabiesVaccinationExpirationDateMonth)
        Me.Frame5.Controls.Add(Me.txtRabiesVaccinationDateMonth)
        Me.Frame5.Controls.Add(Me.txtVaccineSerialNum)
        Me.Frame5.Controls.Add(Me.cboVet)
        Me.Frame5.Controls.Add(Me.txtVaccineManufacturer)
        Me.Frame5.Controls.Add(Me.Label29)
        Me.Frame5.Controls.Add(Me.Label27)
        Me.Frame5.Controls.Add(Me.Label26)
        Me.Frame5.Controls.Add(Me.Label25)
        Me.Frame5.Controls.Add(Me.Label20)
        Me.Frame5.Controls.Add(Me.cmdNewVet)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(8, 296)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(392, 153)
        Me.Frame5.TabIndex = 5
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Health"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(272, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 16)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "/"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(224, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 16)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "/"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(272, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 16)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "/"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(224, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 16)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "/"
        '
        'txtRabiesVaccinationExpirationDateYear
        '
        Me.txtRabiesVaccinationExpirationDateYear.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtRabiesVaccinationExpirationDateYear.Location = New System.Drawing.Point(288, 72)
        Me.txtRabiesVaccinationExpirationDateYear.Name = "txtRabiesVaccinationExpirationDateYear"
        Me.txtRabiesVaccinationExpirationDateYear.Size = New System.Drawing.Size(56, 20)
        Me.txtRabiesVaccinationExpirationDateYear.TabIndex = 8
        Me.txtRabiesVaccinationExpirationDateYear.Text = ""
        '
        'txtRabiesVaccinationExpirationDateDay
        '
        Me.txtRabiesVaccinationExpirationDateDay.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtRabiesVaccinationExpirationDateDay.Location = New System.Drawing.Point(240, 72)
        Me.txtRabiesVaccinationExpirationDateDay.Name = "txtRabiesVaccinationExpirationDateDay"
        Me.txtRabiesVaccinationExpirationDateDay.Size = New System.Drawing.Size(24, 20)
        Me.txtRabiesVaccinationExpirationDateDay.TabIndex = 7
        Me.txtRabiesVaccinationExpirationDateDay.Text = ""
        '
        'txtRabiesVaccinationDateYear
        '
        Me.txtRabiesVaccinationDateYear.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtRabiesVaccinationDateYear.Location = New System.Drawing.Point(288, 48)
        Me.txtRabiesVaccinationDateYear.Name = "txtRabiesVaccinationDateYear"
        Me.txtRabiesVaccinationDateYear.Size = New System.Drawing.Size(56, 20)
        Me.txtRabiesVaccinationDateYear.TabIndex = 5
        Me.txtRabiesVaccinationDateYear.Text = ""
        '
        'txtRabiesVaccinationDateDay
        '
        Me.txtRabiesVaccinationDateDay.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtRabiesVaccinationDateDay.Location = New System.Drawing.Point(240, 48)
        Me.txtRabiesVaccinationDateDay.Name = "txtRabiesVaccinationDateDay"
        Me.txtRabiesVaccinationDateDay.Size = New System.Drawing.Size(24, 20)
        Me.txtRabiesVaccinationDateDay.TabIndex = 4
        Me.txtRabiesVaccinationDateDay.Text = ""
        '
        'txtRabiesVaccinationExpirationDateMonth
        '
        Me.txtRabiesVaccinationExpirationDateMonth.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtRabiesVaccinationExpirationDateMonth.Location = New System.Drawing.Point(192, 72)
        Me.txtRabiesVaccinationExpirationDateMonth.Name = "txtRabiesVaccinationExpirationDateMonth"
        Me.txtRabiesVaccinationExpirationDateMonth.Size = New System.Drawing.Size(24, 20)
        Me.txtRabiesVaccinationExpirationDateMonth.TabIndex = 6
        Me.txtRabiesVaccinationExpirationDateMonth.Text = ""
        '
        'txtRabiesVaccinationDateMonth
        '
        Me.txtRabiesVaccinationDateMonth.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtRabiesVaccinationDateMonth.Location = New System.Drawing.Point(192, 48)
        Me.txtRabiesVaccinationDateMonth.Name = "txtRabiesVaccinationDateMonth"
        Me.txtRabiesVaccinationDateMonth.Size = New System.Drawing.Size(24, 20)
        Me.txtRabiesVaccinationDateMonth.TabIndex = 3
        Me.txtRabiesVaccinationDateMonth.Text = ""
        '
        'txtVaccineSerialNum
        '
        Me.txtVaccineSerialNum.AcceptsReturn = True
        Me.txtVaccineSerialNum.AutoSize = False
        Me.txtVaccineSerialNum.BackColor = System.Drawing.SystemColors.Window
        Me.txtVaccineSerialNum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVaccineSerialNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVaccineSerialNum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVaccineSerialNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVaccineSerialNum.Location = New System.Drawing.Point(192, 120)
        Me.txtVaccineSerialNum.MaxLength = 50
        Me.txtVaccineSerialNum.Name = "txtVaccineSerialNum"
        Me.txtVaccineSerialNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVaccineSerialNum.Size = New System.Drawing.Size(177, 19)
        Me.txtVaccineSerialNum.TabIndex = 10
        Me.txtVaccineSerialNum.Text = ""
        '
        'cboVet
        '
        Me.cboVet.BackColor = System.Drawing.SystemColors.Window
        Me.cboVet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboVet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboVet.Location = New System.Drawing.Point(192, 24)
        Me.cboVet.Name = "cboVet"
        Me.cboVet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboVet.Size = New System.Drawing.Size(153, 22)
        Me.cboVet.TabIndex = 2
        '
        'txtVaccineManufacturer
        '
        Me.txtVaccineManufacturer.AcceptsReturn = True
        Me.txtVaccineManufacturer.AutoSize = False
        Me.txtVaccineManufacturer.BackColor = System.Drawing.SystemColors.Window
        Me.txtVaccineManufacturer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVaccineManufacturer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVaccineManufacturer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVaccineManufacturer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVaccineManufacturer.Location = New System.Drawing.Point(192, 96)
        Me.txtVaccineManufacturer.MaxLength = 50
        Me.txtVaccineManufacturer.Name = "txtVaccineManufacturer"
        Me.txtVaccineManufacturer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVaccineManufacturer.Size = New System.Drawing.Size(177, 19)
        Me.txtVaccineManufacturer.TabIndex = 9
        Me.txtVaccineManufacturer.Text = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(16, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(66, 16)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "Veterinarian:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(16, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(127, 16)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "Rabies Vaccination Date:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(16, 96)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(114, 16)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "Vaccine Manufacturer:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 120)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(86, 16)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Vaccine Serial #:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(16, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(179, 16)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Rabies Vaccination Expiration Date:"
        '
        'cmdNewVet
        '
        Me.cmdNewVet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewVet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewVet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewVet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewVet.Location = New System.Drawing.Point(352, 24)
        Me.cmdNewVet.Name = "cmdNewVet"
        Me.cmdNewVet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewVet.Size = New System.Drawing.Size(29, 20)
        Me.cmdNewVet.TabIndex = 1
        Me.cmdNewVet.TabStop = False
        Me.cmdNewVet.Text = "NV"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.txtLateFee)
        Me.Frame4.Controls.Add(Me.txtCheckNum)
        Me.Frame4.Controls.Add(Me.lblTotalPaid)
        Me.Frame4.Controls.Add(Me.lblLicenseFee)
        Me.Frame4.Controls.Add(Me.lblLicenseExpDate)
        Me.Frame4.Controls.Add(Me.lblLicenseDate)
        Me.Frame4.Controls.Add(Me.Label19)
        Me.Frame4.Controls.Add(Me.Label18)
        Me.Frame4.Controls.Add(Me.Label17)
        Me.Frame4.Controls.Add(Me.Label16)
        Me.Frame4.Controls.Add(Me.Label15)
        Me.Frame4.Controls.Add(Me.Label14)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(592, 64)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(201, 225)
        Me.Frame4.TabIndex = 0
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "License"
        '
        'txtLateFee
        '
        Me.txtLateFee.AcceptsReturn = True
        Me.txtLateFee.AutoSize = False
        Me.txtLateFee.BackColor = System.Drawing.SystemColors.Window
        Me.txtLateFee.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLateFee.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLateFee.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLateFee.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLateFee.Location = New System.Drawing.Point(104, 120)
        Me.txtLateFee.MaxLength = 10
        Me.txtLateFee.Name = "txtLateFee"
        Me.txtLateFee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLateFee.Size = New System.Drawing.Size(81, 19)
        Me.txtLateFee.TabIndex = 8
        Me.txtLateFee.Text = "0"
        Me.txtLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCheckNum
        '
        Me.txtCheckNum.AcceptsReturn = True
        Me.txtCheckNum.AutoSize = False
        Me.txtCheckNum.BackColor = System.Drawing.SystemColors.Window
        Me.txtCheckNum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCheckNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCheckNum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCheckNum.Location = New System.Drawing.Point(104, 72)
        Me.txtCheckNum.MaxLength = 10
        Me.txtCheckNum.Name = "txtCheckNum"
        Me.txtCheckNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCheckNum.Size = New System.Drawing.Size(81, 19)
        Me.txtCheckNum.TabIndex = 7
        Me.txtCheckNum.Text = ""
        Me.txtCheckNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalPaid
        '
        Me.lblTotalPaid.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotalPaid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalPaid.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalPaid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPaid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalPaid.Location = New System.Drawing.Point(104, 144)
        Me.lblTotalPaid.Name = "lblTotalPaid"
        Me.lblTotalPaid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalPaid.Size = New System.Drawing.Size(81, 19)
        Me.lblTotalPaid.TabIndex = 61
        Me.lblTotalPaid.Text = "0"
        Me.lblTotalPaid.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLicenseFee
        '
        Me.lblLicenseFee.BackColor = System.Drawing.SystemColors.Control
        Me.lblLicenseFee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLicenseFee.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLicenseFee.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseFee.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLicenseFee.Location = New System.Drawing.Point(104, 96)
        Me.lblLicenseFee.Name = "lblLicenseFee"
        Me.lblLicenseFee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLicenseFee.Size = New System.Drawing.Size(81, 19)
        Me.lblLicenseFee.TabIndex = 60
        Me.lblLicenseFee.Text = "0"
        Me.lblLicenseFee.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLicenseExpDate
        '
        Me.lblLicenseExpDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblLicenseExpDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLicenseExpDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLicenseExpDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseExpDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLicenseExpDate.Location = New System.Drawing.Point(104, 48)
        Me.lblLicenseExpDate.Name = "lblLicenseExpDate"
        Me.lblLicenseExpDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLicenseExpDate.Size = New System.Drawing.Size(81, 19)
        Me.lblLicenseExpDate.TabIndex = 59
        Me.lblLicenseExpDate.Text = "  /  /"
        Me.lblLicenseExpDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLicenseDate
        '
        Me.lblLicenseDate.BackColor = System.Drawing.SystemColors.Control
        Me.lblLicenseDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLicenseDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLicenseDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLicenseDate.Location = New System.Drawing.Point(104, 24)
        Me.lblLicenseDate.Name = "lblLicenseDate"
        Me.lblLicenseDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLicenseDate.Size = New System.Drawing.Size(81, 19)
        Me.lblLicenseDate.TabIndex = 58
        Me.lblLicenseDate.Text = "  /  /"
        Me.lblLicenseDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(16, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(57, 16)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Total Paid:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(16, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(71, 16)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "License Date:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(16, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(82, 16)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Expiration Date:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(67, 16)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "License Fee:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(50, 16)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Late Fee:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(44, 16)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Check#:"
        '
        'framePet
        '
        Me.framePet.BackColor = System.Drawing.SystemColors.Control
        Me.framePet.Controls.Add(Me.txtMicroChipNumber)
        Me.framePet.Controls.Add(Me.chkMarkedForDeletion)
        Me.framePet.Controls.Add(Me.txtAnimalID)
        Me.framePet.Controls.Add(Me.cboPetSexType)
        Me.framePet.Controls.Add(Me.txtBreed)
        Me.framePet.Controls.Add(Me.txtPetColor)
        Me.framePet.Controls.Add(Me.txtPetName)
        Me.framePet.Controls.Add(Me.Label7)
        Me.framePet.Controls.Add(Me.lblTagNum)
        Me.framePet.Controls.Add(Me.Label28)
        Me.framePet.Controls.Add(Me.Label24)
        Me.framePet.Controls.Add(Me.Label23)
        Me.framePet.Controls.Add(Me.Label22)
        Me.framePet.Controls.Add(Me.Label21)
        Me.framePet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.framePet.Location = New System.Drawing.Point(336, 64)
        Me.framePet.Name = "framePet"
        Me.framePet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePet.Size = New System.Drawing.Size(249, 225)
        Me.framePet.TabIndex = 4
        Me.framePet.TabStop = False
        Me.framePet.Text = "Pet"
        '
        'txtMicroChipNumber
        '
        Me.txtMicroChipNumber.AcceptsReturn = True
        Me.txtMicroChipNumber.AutoSize = False
        Me.txtMicroChipNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtMicroChipNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMicroChipNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMicroChipNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMicroChipNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMicroChipNumber.Location = New System.Drawing.Point(64, 120)
        Me.txtMicroChipNumber.MaxLength = 30
        Me.txtMicroChipNumber.Name = "txtMicroChipNumber"
        Me.txtMicroChipNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMicroChipNumber.Size = New System.Drawing.Size(169, 19)
        Me.txtMicroChipNumber.TabIndex = 19
        Me.txtMicroChipNumber.Text = ""
        '
        'chkMarkedForDeletion
        '
        Me.chkMarkedForDeletion.BackColor = System.Drawing.SystemColors.Control
        Me.chkMarkedForDeletion.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMarkedForDeletion.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMarkedForDeletion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarkedForDeletion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMarkedForDeletion.Location = New System.Drawing.Point(16, 168)
        Me.chkMarkedForDeletion.Name = "chkMarkedForDeletion"
        Me.chkMarkedForDeletion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMarkedForDeletion.Size = New System.Drawing.Size(121, 33)
        Me.chkMarkedForDeletion.TabIndex = 27
        Me.chkMarkedForDeletion.TabStop = False
        Me.chkMarkedForDeletion.Text = "Marked for deletion"
        '
        'txtAnimalID
        '
        Me.txtAnimalID.AcceptsReturn = True
        Me.txtAnimalID.AutoSize = False
        Me.txtAnimalID.BackColor = System.Drawing.SystemColors.Window
        Me.txtAnimalID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAnimalID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnimalID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAnimalID.Location = New System.Drawing.Point(8, 200)
        Me.txtAnimalID.MaxLength = 20
        Me.txtAnimalID.Name = "txtAnimalID"
        Me.txtAnimalID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAnimalID.Size = New System.Drawing.Size(113, 19)
        Me.txtAnimalID.TabIndex = 51
        Me.txtAnimalID.Text = ""
        Me.txtAnimalID.Visible = False
        '
        'cboPetSexType
        '
        Me.cboPetSexType.BackColor = System.Drawing.SystemColors.Window
        Me.cboPetSexType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPetSexType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPetSexType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPetSexType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPetSexType.Location = New System.Drawing.Point(64, 96)
        Me.cboPetSexType.Name = "cboPetSexType"
        Me.cboPetSexType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPetSexType.Size = New System.Drawing.Size(169, 22)
        Me.cboPetSexType.TabIndex = 18
        '
        'txtBreed
        '
        Me.txtBreed.AcceptsReturn = True
        Me.txtBreed.AutoSize = False
        Me.txtBreed.BackColor = System.Drawing.SystemColors.Window
        Me.txtBreed.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBreed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBreed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBreed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBreed.Location = New System.Drawing.Point(64, 72)
        Me.txtBreed.MaxLength = 30
        Me.txtBreed.Name = "txtBreed"
        Me.txtBreed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBreed.Size = New System.Drawing.Size(169, 19)
        Me.txtBreed.TabIndex = 17
        Me.txtBreed.Text = ""
        '
        'txtPetColor
        '
        Me.txtPetColor.AcceptsReturn = True
        Me.txtPetColor.AutoSize = False
        Me.txtPetColor.BackColor = System.Drawing.SystemColors.Window
        Me.txtPetColor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPetColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPetColor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPetColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPetColor.Location = New System.Drawing.Point(64, 48)
        Me.txtPetColor.MaxLength = 25
        Me.txtPetColor.Name = "txtPetColor"
        Me.txtPetColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPetColor.Size = New System.Drawing.Size(169, 19)
        Me.txtPetColor.TabIndex = 16
        Me.txtPetColor.Text = ""
        '
        'txtPetName
        '
        Me.txtPetName.AcceptsReturn = True
        Me.txtPetName.AutoSize = False
        Me.txtPetName.BackColor = System.Drawing.SystemColors.Window
        Me.txtPetName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPetName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPetName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPetName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPetName.Location = New System.Drawing.Point(64, 24)
        Me.txtPetName.MaxLength = 20
        Me.txtPetName.Name = "txtPetName"
        Me.txtPetName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPetName.Size = New System.Drawing.Size(169, 19)
        Me.txtPetName.TabIndex = 15
        Me.txtPetName.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(36, 16)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Chip#:"
        '
        'lblTagNum
        '
        Me.lblTagNum.BackColor = System.Drawing.SystemColors.Control
        Me.lblTagNum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTagNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTagNum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTagNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTagNum.Location = New System.Drawing.Point(64, 144)
        Me.lblTagNum.Name = "lblTagNum"
        Me.lblTagNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTagNum.Size = New System.Drawing.Size(85, 17)
        Me.lblTagNum.TabIndex = 57
        Me.lblTagNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(16, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(36, 16)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "Breed:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(16, 144)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(35, 16)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "Tag #:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(16, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(26, 16)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Sex:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(16, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(33, 16)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Color:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(16, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(36, 16)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Name:"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmdOwnerSearch)
        Me.Frame2.Controls.Add(Me.txtOwnerID)
        Me.Frame2.Controls.Add(Me.cmdAddNew)
        Me.Frame2.Controls.Add(Me.txtLastName)
        Me.Frame2.Controls.Add(Me.lblPhone)
        Me.Frame2.Controls.Add(Me.lblZip)
        Me.Frame2.Controls.Add(Me.lblState)
        Me.Frame2.Controls.Add(Me.lblCity)
        Me.Frame2.Controls.Add(Me.lblAddress)
        Me.Frame2.Controls.Add(Me.lblFirstName)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 64)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(321, 225)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Owner - Hit enter to search"
        '
        'cmdOwnerSearch
        '
        Me.cmdOwnerSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOwnerSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOwnerSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOwnerSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOwnerSearch.Location = New System.Drawing.Point(288, 24)
        Me.cmdOwnerSearch.Name = "cmdOwnerSearch"
        Me.cmdOwnerSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOwnerSearch.Size = New System.Drawing.Size(25, 18)
        Me.cmdOwnerSearch.TabIndex = 28
        Me.cmdOwnerSearch.TabStop = False
        Me.cmdOwnerSearch.Text = "..."
        '
        'txtOwnerID
        '
        Me.txtOwnerID.AcceptsReturn = True
        Me.txtOwnerID.AutoSize = False
        Me.txtOwnerID.BackColor = System.Drawing.SystemColors.Window
        Me.txtOwnerID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOwnerID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOwnerID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOwnerID.Location = New System.Drawing.Point(16, 200)
        Me.txtOwnerID.MaxLength = 50
        Me.txtOwnerID.Name = "txtOwnerID"
        Me.txtOwnerID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOwnerID.Size = New System.Drawing.Size(81, 19)
        Me.txtOwnerID.TabIndex = 50
        Me.txtOwnerID.Text = ""
        Me.txtOwnerID.Visible = False
        '
        'cmdAddNew
        '
        Me.cmdAddNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddNew.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddNew.Image = CType(resources.GetObject("cmdAddNew.Image"), System.Drawing.Image)
        Me.cmdAddNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdAddNew.Location = New System.Drawing.Point(232, 152)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddNew.Size = New System.Drawing.Size(81, 65)
        Me.cmdAddNew.TabIndex = 26
        Me.cmdAddNew.TabStop = False
        Me.cmdAddNew.Text = "Add &New Owner"
        Me.cmdAddNew.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtLastName
        '
        Me.txtLastName.AcceptsReturn = True
        Me.txtLastName.AutoSize = False
        Me.txtLastName.BackColor = System.Drawing.SystemColors.Window
        Me.txtLastName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLastName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLastName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLastName.Location = New System.Drawing.Point(88, 24)
        Me.txtLastName.MaxLength = 50
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLastName.Size = New System.Drawing.Size(201, 19)
        Me.txtLastName.TabIndex = 14
        Me.txtLastName.Text = ""
        '
        'lblPhone
        '
        Me.lblPhone.BackColor = System.Drawing.SystemColors.Control
        Me.lblPhone.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPhone.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPhone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPhone.Location = New System.Drawing.Point(88, 144)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhone.Size = New System.Drawing.Size(93, 17)
        Me.lblPhone.TabIndex = 28
        '
        'lblZip
        '
        Me.lblZip.BackColor = System.Drawing.SystemColors.Control
        Me.lblZip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZip.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZip.Location = New System.Drawing.Point(187, 120)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZip.Size = New System.Drawing.Size(125, 17)
        Me.lblZip.TabIndex = 27
        '
        'lblState
        '
        Me.lblState.BackColor = System.Drawing.SystemColors.Control
        Me.lblState.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblState.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblState.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblState.Location = New System.Drawing.Point(88, 120)
        Me.lblState.Name = "lblState"
        Me.lblState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblState.Size = New System.Drawing.Size(29, 17)
        Me.lblState.TabIndex = 26
        '
        'lblCity
        '
        Me.lblCity.BackColor = System.Drawing.SystemColors.Control
        Me.lblCity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCity.Location = New System.Drawing.Point(88, 96)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCity.Size = New System.Drawing.Size(224, 17)
        Me.lblCity.TabIndex = 25
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddress.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddress.Location = New System.Drawing.Point(88, 72)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAddress.Size = New System.Drawing.Size(224, 17)
        Me.lblAddress.TabIndex = 24
        '
        'lblFirstName
        '
        Me.lblFirstName.BackColor = System.Drawing.SystemColors.Control
        Me.lblFirstName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFirstName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFirstName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirstName.Location = New System.Drawing.Point(88, 48)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFirstName.Size = New System.Drawing.Size(224, 17)
        Me.lblFirstName.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Last Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "First Name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "City:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(33, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "State:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(128, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(52, 16)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Zip Code:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(39, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Phone:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(47, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Address:"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Picture2)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 0)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(57, 60)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Pet"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
        Me.Picture1.Location = New System.Drawing.Point(8, 16)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(41, 41)
        Me.Picture1.TabIndex = 63
        Me.Picture1.TabStop = False
        Me.Picture1.Visible = False
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Image = CType(resources.GetObject("Picture2.Image"), System.Drawing.Image)
        Me.Picture2.Location = New System.Drawing.Point(8, 16)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(41, 41)
        Me.Picture2.TabIndex = 62
        Me.Picture2.TabStop = False
        Me.Picture2.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.cmdSave)
        Me.GroupBox1.Controls.Add(Me.cmdSaveOnly)
        Me.GroupBox1.Controls.Add(Me.cmdReprint)
        Me.GroupBox1.Controls.Add(Me.cmdDelete)
        Me.GroupBox1.Controls.Add(Me.cmdCancel)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(416, 296)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(389, 208)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(600, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(184, 40)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Note: The license date and expiration date do not update until you print the new " & _
            "license."
        '
        'frmPet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(808, 564)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.framePet)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "frmPet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Dog or Cat"
        Me.Frame3.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.framePet.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdReprint As System.Windows.Forms.Button
    Public WithEvents cmdSaveOnly As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents txtComment As System.Windows.Forms.TextBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmdNewVet As System.Windows.Forms.Button
    Public WithEvents txtVaccineSerialNum As System.Windows.Forms.TextBox
    Public WithEvents cboVet As System.Windows.Forms.ComboBox
    Public WithEvents txtVaccineManufacturer As System.Windows.Forms.TextBox
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents txtLateFee As System.Windows.Forms.TextBox
    Public WithEvents txtCheckNum As System.Windows.Forms.TextBox
    Public WithEvents lblTotalPaid As System.Windows.Forms.Label
    Public WithEvents lblLicenseFee As System.Windows.Forms.Label
    Public WithEvents lblLicenseExpDate As System.Windows.Forms.Label
    Public WithEvents lblLicenseDate As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents txtMicroChipNumber As System.Windows.Forms.TextBox
    Public WithEvents chkMarkedForDeletion As System.Windows.Forms.CheckBox
    Public WithEvents txtAnimalID As System.Windows.Forms.TextBox
    Public WithEvents cboPetSexType As System.Windows.Forms.ComboBox
    Public WithEvents txtBreed As System.Windows.Forms.TextBox
    Public WithEvents txtPetColor As System.Windows.Forms.TextBox
    Public WithEvents txtPetName As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents lblTagNum As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents framePet As System.Windows.Forms.GroupBox
    Public WithEvents cmdOwnerSearch As System.Windows.Forms.Button
    Public WithEvents txtOwnerID As System.Windows.Forms.TextBox
    Public WithEvents cmdAddNew As System.Windows.Forms.Button
    Public WithEvents txtLastName As System.Windows.Forms.TextBox
    Public WithEvents lblPhone As System.Windows.Forms.Label
    Public WithEvents lblZip As System.Windows.Forms.Label
    Public WithEvents lblState As System.Windows.Forms.Label
    Public WithEvents lblCity As System.Windows.Forms.Label
    Public WithEvents lblAddress As System.Windows.Forms.Label
    Public WithEvents lblFirstName As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRabiesVaccinationDateYear As System.Windows.Forms.TextBox
    Friend WithEvents txtRabiesVaccinationExpirationDateYear As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtRabiesVaccinationExpirationDateDay As System.Windows.Forms.TextBox
    Friend WithEvents txtRabiesVaccinationDateDay As System.Windows.Forms.TextBox
    Friend WithEvents txtRabiesVaccinationExpirationDateMonth As System.Windows.Forms.TextBox
    Friend WithEvents txtRabiesVaccinationDateMonth As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
#End Region
End Class
