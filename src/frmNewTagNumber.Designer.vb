Partial Class frmNewTagNumber
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewTagNumber))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtLateFee = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.txtNumberOfLicensesToPrint = New System.Windows.Forms.TextBox
        Me.txtNextTagNumber = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtLicenseDate = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
        Me.txtLateFee.AcceptsReturn = True
        Me.txtLateFee.AutoSize = False
        Me.txtLateFee.BackColor = System.Drawing.SystemColors.Window
        Me.txtLateFee.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLateFee.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLateFee.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLateFee.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLateFee.Location = New System.Drawing.Point(160, 64)
        Me.txtLateFee.MaxLength = 0
        Me.txtLateFee.Name = "txtLateFee"
        Me.txtLateFee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLateFee.Size = New System.Drawing.Size(73, 19)
        Me.txtLateFee.TabIndex = 5
        Me.txtLateFee.Text = ""
        Me.txtLateFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCancel.Location = New System.Drawing.Point(120, 120)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 57)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSave.Location = New System.Drawing.Point(40, 120)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(81, 57)
        Me.cmdSave.TabIndex = 8
        Me.cmdSave.Text = "&OK"
        Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtNumberOfLicensesToPrint.AcceptsReturn = True
        Me.txtNumberOfLicensesToPrint.AutoSize = False
        Me.txtNumberOfLicensesToPrint.BackColor = System.Drawing.SystemColors.Window
        Me.txtNumberOfLicensesToPrint.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumberOfLicensesToPrint.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumberOfLicensesToPrint.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfLicensesToPrint.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumberOfLicensesToPrint.Location = New System.Drawing.Point(160, 88)
        Me.txtNumberOfLicensesToPrint.MaxLength = 0
        Me.txtNumberOfLicensesToPrint.Name = "txtNumberOfLicensesToPrint"
        Me.txtNumberOfLicensesToPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumberOfLicensesToPrint.Size = New System.Drawing.Size(57, 19)
        Me.txtNumberOfLicensesToPrint.TabIndex = 7
        Me.txtNumberOfLicensesToPrint.Text = ""
        Me.txtNumberOfLicensesToPrint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNextTagNumber.AcceptsReturn = True
        Me.txtNextTagNumber.AutoSize = False
        Me.txtNextTagNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtNextTagNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNextTagNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNextTagNumber.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNextTagNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNextTagNumber.Location = New System.Drawing.Point(160, 16)
        Me.txtNextTagNumber.MaxLength = 0
        Me.txtNextTagNumber.Name = "txtNextTagNumber"
        Me.txtNextTagNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNextTagNumber.Size = New System.Drawing.Size(57, 19)
        Me.txtNextTagNumber.TabIndex = 1
        Me.txtNextTagNumber.Text = ""
        Me.txtNextTagNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Late Fee:"
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(143, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Number of Licenses to Print:"
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "License Date:"
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(141, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Next Available Tag Number:"
        Me.dtLicenseDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtLicenseDate.Location = New System.Drawing.Point(160, 40)
        Me.dtLicenseDate.Name = "dtLicenseDate"
        Me.dtLicenseDate.Size = New System.Drawing.Size(89, 20)
        Me.dtLicenseDate.TabIndex = 3
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(268, 189)
        Me.ControlBox = False
        Me.Controls.Add(Me.dtLicenseDate)
        Me.Controls.Add(Me.txtLateFee)
        Me.Controls.Add(Me.txtNumberOfLicensesToPrint)
        Me.Controls.Add(Me.txtNextTagNumber)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmNewTagNumber"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confirm Tag Number and License Date"
        Me.ResumeLayout(False)
    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txtLateFee As System.Windows.Forms.TextBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents txtNumberOfLicensesToPrint As System.Windows.Forms.TextBox
    Public WithEvents txtNextTagNumber As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtLicenseDate As System.Windows.Forms.DateTimePicker
#End Region
End Class
