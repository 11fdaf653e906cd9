<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDBSetup
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDBSetup))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdUnlockRecords = New System.Windows.Forms.Button
        Me.cdOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optLocalAllUsers = New System.Windows.Forms.RadioButton
        Me.btnCreateNew = New System.Windows.Forms.Button
        Me.optUserSelected = New System.Windows.Forms.RadioButton
        Me.grpUserPath = New System.Windows.Forms.GroupBox
        Me.txtDatabasePath = New System.Windows.Forms.TextBox
        Me.btnOpenExisting = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpUserPath.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdUnlockRecords
        '
        Me.cmdUnlockRecords.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUnlockRecords.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUnlockRecords.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnlockRecords.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUnlockRecords.Image = CType(resources.GetObject("cmdUnlockRecords.Image"), System.Drawing.Image)
        Me.cmdUnlockRecords.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdUnlockRecords.Location = New System.Drawing.Point(12, 176)
        Me.cmdUnlockRecords.Name = "cmdUnlockRecords"
        Me.cmdUnlockRecords.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUnlockRecords.Size = New System.Drawing.Size(91, 50)
        Me.cmdUnlockRecords.TabIndex = 6
        Me.cmdUnlockRecords.Text = "Un-lock Records"
        Me.cmdUnlockRecords.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdUnlockRecords.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.grpUserPath)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 158)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Please select the database location:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.optLocalAllUsers)
        Me.GroupBox2.Controls.Add(Me.btnCreateNew)
        Me.GroupBox2.Controls.Add(Me.optUserSelected)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(444, 59)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Create New Database"
        '
        'optLocalAllUsers
        '
        Me.optLocalAllUsers.AutoSize = True
        Me.optLocalAllUsers.Checked = True
        Me.optLocalAllUsers.Location = New System.Drawing.Point(15, 25)
        Me.optLocalAllUsers.Name = "optLocalAllUsers"
        Me.optLocalAllUsers.size = New System.Drawing.Size(152, 17)
        Me.optLocalAllUsers.TabIndex = 7
        Me.optLocalAllUsers.TabStop = True
        Me.optLocalAllUsers.Text = "Local All Users Documents"
        Me.optLocalAllUsers.UseVisualStyleBackColor = True
        '
        'btnCreateNew
        '
        Me.btnCreateNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreateNew.Image = My.Resources.Resources.access_add_16
        Me.btnCreateNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreateNew.Location = New System.Drawing.Point(325, 18)
        Me.btnCreateNew.Name = "btnCreateNew"
        Me.btnCreateNew.Size = New System.Drawing.Size(113, 30)
        Me.btnCreateNew.TabIndex = 4
        Me.btnCreateNew.Text = "Create Database"
        Me.btnCreateNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optUserSelected
        '
        Me.optUserSelected.AutoSize = True
        Me.optUserSelected.Location = New System.Drawing.Point(190, 25)
        Me.optUserSelected.Name = "optUserSelected"
        Me.optUserSelected.size = New System.Drawing.Size(130, 17)
        Me.optUserSelected.TabIndex = 7
        Me.optUserSelected.Text = "User selected location"
        Me.optUserSelected.UseVisualStyleBackColor = True
        '
        'grpUserPath
        '
        Me.grpUserPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpUserPath.Controls.Add(Me.txtDatabasePath)
        Me.grpUserPath.Controls.Add(Me.btnOpenExisting)
        Me.grpUserPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUserPath.Location = New System.Drawing.Point(6, 94)
        Me.grpUserPath.Name = "grpUserPath"
        Me.grpUserPath.Size = New System.Drawing.Size(444, 57)
        Me.grpUserPath.TabIndex = 8
        Me.grpUserPath.TabStop = False
        Me.grpUserPath.Text = "Selected Database Path"
        '
        'txtDatabasePath
        '
        Me.txtDatabasePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDatabasePath.Location = New System.Drawing.Point(15, 21)
        Me.txtDatabasePath.Name = "txtDatabasePath"
        Me.txtDatabasePath.size = New System.Drawing.Size(304, 20)
        Me.txtDatabasePath.TabIndex = 1
        '
        'btnOpenExisting
        '
        Me.btnOpenExisting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenExisting.Image = My.Resources.Resources.folder_16
        Me.btnOpenExisting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenExisting.Location = New System.Drawing.Point(325, 16)
        Me.btnOpenExisting.Name = "btnOpenExisting"
        Me.btnOpenExisting.Size = New System.Drawing.Size(113, 30)
        Me.btnOpenExisting.TabIndex = 4
        Me.btnOpenExisting.Text = "Open Database"
        Me.btnOpenExisting.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.Location = New System.Drawing.Point(292, 176)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 50)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "&Save"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(380, 176)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 50)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmDBSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(477, 241)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cmdUnlockRecords)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.name = "frmDBSetup"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpUserPath.ResumeLayout(False)
        Me.grpUserPath.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdUnlockRecords As System.Windows.Forms.Button
    Friend WithEvents cdOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optLocalAllUsers As System.Windows.Forms.RadioButton
    Friend WithEvents btnCreateNew As System.Windows.Forms.Button
    Friend WithEvents optUserSelected As System.Windows.Forms.RadioButton
    Friend WithEvents grpUserPath As System.Windows.Forms.GroupBox
    Friend WithEvents txtDatabasePath As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenExisting As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
#End Region
End Class
