<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmReports
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdDogTagNumbersForCountyByDateRange As System.Windows.Forms.Button
    Public WithEvents cmdDogSexSummaryByTableSplitsByTagNumbers As System.Windows.Forms.Button
    Public WithEvents cmdDogSexSummaryByTableSplits As System.Windows.Forms.Button
    Public WithEvents cmdDogTagNumbersForCountyByTagNumber As System.Windows.Forms.Button
    Public WithEvents cmdDogTagNumbersBySelectedTagNumbers As System.Windows.Forms.Button
    Public WithEvents cmdTagNumbers As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmdDogsByStreetName As System.Windows.Forms.Button
    Public WithEvents cmdDogSexSummary As System.Windows.Forms.Button
    Public WithEvents cmdAddressLabelsForAllDogs As System.Windows.Forms.Button
    Public WithEvents cmdDogOwnersCondensed As System.Windows.Forms.Button
    Public WithEvents cmdDogOwnersSemiCondensed As System.Windows.Forms.Button
    Public WithEvents cmdDogOwners As System.Windows.Forms.Button
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents cmdOwnersWithoutPets As System.Windows.Forms.Button
    Public WithEvents cmdLateFees As System.Windows.Forms.Button
    Public WithEvents cmdDepositByLicenseDateRange As System.Windows.Forms.Button
    Public WithEvents cmdDeposit As System.Windows.Forms.Button
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents cmdDuplicateDogs As System.Windows.Forms.Button
    Public WithEvents cmdDogsByBreed As System.Windows.Forms.Button
    Public WithEvents cmdComment As System.Windows.Forms.Button
    Public WithEvents cmdAddressLabelsForUnlicensedDogs As System.Windows.Forms.Button
    Public WithEvents cmdRabiesExp As System.Windows.Forms.Button
    Public WithEvents cmdDogsNotLicensedCondensed As System.Windows.Forms.Button
    Public WithEvents cmdDogsNotLicensed As System.Windows.Forms.Button
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents cmdCatAddressLabelsNotLicensed As System.Windows.Forms.Button
    Public WithEvents cmdCatAddressLabelsAll As System.Windows.Forms.Button
    Public WithEvents cmdCatSexSummary As System.Windows.Forms.Button
    Public WithEvents cmdCatsNotLicensed As System.Windows.Forms.Button
    Public WithEvents cmdCatOwners As System.Windows.Forms.Button
    Public WithEvents cmdCatTagNumbersSelectedByTagNumbers As System.Windows.Forms.Button
    Public WithEvents cmdCatTagNumbers As System.Windows.Forms.Button
    Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReports))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdExit = New System.Windows.Forms.Button
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers = New System.Windows.Forms.Button
        Me.cmdDogTagNumbersBySelectedTagNumbers = New System.Windows.Forms.Button
        Me.cmdDogTagNumbersForCountyByTagNumber = New System.Windows.Forms.Button
        Me.cmdDogTagNumbersForCountyByDateRange = New System.Windows.Forms.Button
        Me.cmdDogSexSummaryByTableSplits = New System.Windows.Forms.Button
        Me.cmdTagNumbers = New System.Windows.Forms.Button
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.cmdDogsByStreetName = New System.Windows.Forms.Button
        Me.cmdDogSexSummary = New System.Windows.Forms.Button
        Me.cmdAddressLabelsForAllDogs = New System.Windows.Forms.Button
        Me.cmdDogOwnersCondensed = New System.Windows.Forms.Button
        Me.cmdDogOwnersSemiCondensed = New System.Windows.Forms.Button
        Me.cmdDogOwners = New System.Windows.Forms.Button
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.cmdOwnersWithoutPets = New System.Windows.Forms.Button
        Me.cmdLateFees = New System.Windows.Forms.Button
        Me.cmdDepositByLicenseDateRange = New System.Windows.Forms.Button
        Me.cmdDeposit = New System.Windows.Forms.Button
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.cmdDuplicateDogs = New System.Windows.Forms.Button
        Me.cmdDogsByBreed = New System.Windows.Forms.Button
        Me.cmdComment = New System.Windows.Forms.Button
        Me.cmdAddressLabelsForUnlicensedDogs = New System.Windows.Forms.Button
        Me.cmdRabiesExp = New System.Windows.Forms.Button
        Me.cmdDogsNotLicensedCondensed = New System.Windows.Forms.Button
        Me.cmdDogsNotLicensed = New System.Windows.Forms.Button
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.cmdCatAddressLabelsNotLicensed = New System.Windows.Forms.Button
        Me.cmdCatAddressLabelsAll = New System.Windows.Forms.Button
        Me.cmdCatSexSummary = New System.Windows.Forms.Button
        Me.cmdCatsNotLicensed = New System.Windows.Forms.Button
        Me.cmdCatOwners = New System.Windows.Forms.Button
        Me.cmdCatTagNumbersSelectedByTagNumbers = New System.Windows.Forms.Button
        Me.cmdCatTagNumbers = New System.Windows.Forms.Button
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(456, 536)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(113, 41)
        Me.cmdExit.TabIndex = 25
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(8, 8)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(577, 577)
        Me.SSTab1.TabIndex = 16
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame3)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame4)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame5)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame6)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(569, 551)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Dog Reports"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cmdDogSexSummaryByTableSplitsByTagNumbers)
        Me.Frame3.Controls.Add(Me.cmdDogTagNumbersBySelectedTagNumbers)
        Me.Frame3.Controls.Add(Me.cmdDogTagNumbersForCountyByTagNumber)
        Me.Frame3.Controls.Add(Me.cmdDogTagNumbersForCountyByDateRange)
        Me.Frame3.Controls.Add(Me.cmdDogSexSummaryByTableSplits)
        Me.Frame3.Controls.Add(Me.cmdTagNumbers)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 8)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(265, 216)
        Me.Frame3.TabIndex = 25
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Tag Number Reports"
        '
        'cmdDogSexSummaryByTableSplitsByTagNumbers
        '
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.Location = New System.Drawing.Point(16, 176)
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.Name = "cmdDogSexSummaryByTableSplitsByTagNumbers"
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.TabIndex = 5
        Me.cmdDogSexSummaryByTableSplitsByTagNumbers.Text = "(6) Dog Sex Summary (By Tag Numbers)"
        '
        'cmdDogTagNumbersBySelectedTagNumbers
        '
        Me.cmdDogTagNumbersBySelectedTagNumbers.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogTagNumbersBySelectedTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogTagNumbersBySelectedTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogTagNumbersBySelectedTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogTagNumbersBySelectedTagNumbers.Location = New System.Drawing.Point(16, 144)
        Me.cmdDogTagNumbersBySelectedTagNumbers.Name = "cmdDogTagNumbersBySelectedTagNumbers"
        Me.cmdDogTagNumbersBySelectedTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogTagNumbersBySelectedTagNumbers.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogTagNumbersBySelectedTagNumbers.TabIndex = 4
        Me.cmdDogTagNumbersBySelectedTagNumbers.Text = "(5) Dog Tag Numbers By Selected Tag Numbers"
        '
        'cmdDogTagNumbersForCountyByTagNumber
        '
        Me.cmdDogTagNumbersForCountyByTagNumber.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogTagNumbersForCountyByTagNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogTagNumbersForCountyByTagNumber.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogTagNumbersForCountyByTagNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogTagNumbersForCountyByTagNumber.Location = New System.Drawing.Point(16, 112)
        Me.cmdDogTagNumbersForCountyByTagNumber.Name = "cmdDogTagNumbersForCountyByTagNumber"
        Me.cmdDogTagNumbersForCountyByTagNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogTagNumbersForCountyByTagNumber.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogTagNumbersForCountyByTagNumber.TabIndex = 3
        Me.cmdDogTagNumbersForCountyByTagNumber.Text = "(4) Dog Tag Numbers Condensed (By Tag)"
        '
        'cmdDogTagNumbersForCountyByDateRange
        '
        Me.cmdDogTagNumbersForCountyByDateRange.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogTagNumbersForCountyByDateRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogTagNumbersForCountyByDateRange.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogTagNumbersForCountyByDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogTagNumbersForCountyByDateRange.Location = New System.Drawing.Point(16, 80)
        Me.cmdDogTagNumbersForCountyByDateRange.Name = "cmdDogTagNumbersForCountyByDateRange"
        Me.cmdDogTagNumbersForCountyByDateRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogTagNumbersForCountyByDateRange.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogTagNumbersForCountyByDateRange.TabIndex = 2
        Me.cmdDogTagNumbersForCountyByDateRange.Text = "(3) Dog Tag Numbers Condensed (by Date)"
        '
        'cmdDogSexSummaryByTableSplits
        '
        Me.cmdDogSexSummaryByTableSplits.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogSexSummaryByTableSplits.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogSexSummaryByTableSplits.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogSexSummaryByTableSplits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogSexSummaryByTableSplits.Location = New System.Drawing.Point(16, 48)
        Me.cmdDogSexSummaryByTableSplits.Name = "cmdDogSexSummaryByTableSplits"
        Me.cmdDogSexSummaryByTableSplits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogSexSummaryByTableSplits.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogSexSummaryByTableSplits.TabIndex = 1
        Me.cmdDogSexSummaryByTableSplits.Text = "(2) Dog Sex Summary (By Date)"
        '
        'cmdTagNumbers
        '
        Me.cmdTagNumbers.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTagNumbers.Location = New System.Drawing.Point(16, 16)
        Me.cmdTagNumbers.Name = "cmdTagNumbers"
        Me.cmdTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTagNumbers.Size = New System.Drawing.Size(234, 33)
        Me.cmdTagNumbers.TabIndex = 0
        Me.cmdTagNumbers.Text = "(1) Dog Tag Numbers (by Date)"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.cmdDogsByStreetName)
        Me.Frame4.Controls.Add(Me.cmdDogSexSummary)
        Me.Frame4.Controls.Add(Me.cmdAddressLabelsForAllDogs)
        Me.Frame4.Controls.Add(Me.cmdDogOwnersCondensed)
        Me.Frame4.Controls.Add(Me.cmdDogOwnersSemiCondensed)
        Me.Frame4.Controls.Add(Me.cmdDogOwners)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(288, 8)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(265, 217)
        Me.Frame4.TabIndex = 26
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Owner Reports"
        '
        'cmdDogsByStreetName
        '
        Me.cmdDogsByStreetName.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogsByStreetName.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogsByStreetName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogsByStreetName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogsByStreetName.Location = New System.Drawing.Point(16, 176)
        Me.cmdDogsByStreetName.Name = "cmdDogsByStreetName"
        Me.cmdDogsByStreetName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogsByStreetName.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogsByStreetName.TabIndex = 17
        Me.cmdDogsByStreetName.Text = "(16) Dogs By Street Name"
        '
        'cmdDogSexSummary
        '
        Me.cmdDogSexSummary.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogSexSummary.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogSexSummary.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogSexSummary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogSexSummary.Location = New System.Drawing.Point(16, 144)
        Me.cmdDogSexSummary.Name = "cmdDogSexSummary"
        Me.cmdDogSexSummary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogSexSummary.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogSexSummary.TabIndex = 16
        Me.cmdDogSexSummary.Text = "(15) Dog Sex Summary"
        '
        'cmdAddressLabelsForAllDogs
        '
        Me.cmdAddressLabelsForAllDogs.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddressLabelsForAllDogs.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddressLabelsForAllDogs.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddressLabelsForAllDogs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddressLabelsForAllDogs.Location = New System.Drawing.Point(16, 112)
        Me.cmdAddressLabelsForAllDogs.Name = "cmdAddressLabelsForAllDogs"
        Me.cmdAddressLabelsForAllDogs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddressLabelsForAllDogs.Size = New System.Drawing.Size(234, 33)
        Me.cmdAddressLabelsForAllDogs.TabIndex = 15
        Me.cmdAddressLabelsForAllDogs.Text = "(14) Address Labels For All Dogs"
        '
        'cmdDogOwnersCondensed
        '
        Me.cmdDogOwnersCondensed.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogOwnersCondensed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogOwnersCondensed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogOwnersCondensed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogOwnersCondensed.Location = New System.Drawing.Point(16, 80)
        Me.cmdDogOwnersCondensed.Name = "cmdDogOwnersCondensed"
        Me.cmdDogOwnersCondensed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogOwnersCondensed.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogOwnersCondensed.TabIndex = 14
        Me.cmdDogOwnersCondensed.Text = "(13) Dog Owners Condensed"
        '
        'cmdDogOwnersSemiCondensed
        '
        Me.cmdDogOwnersSemiCondensed.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogOwnersSemiCondensed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogOwnersSemiCondensed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogOwnersSemiCondensed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogOwnersSemiCondensed.Location = New System.Drawing.Point(16, 48)
        Me.cmdDogOwnersSemiCondensed.Name = "cmdDogOwnersSemiCondensed"
        Me.cmdDogOwnersSemiCondensed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogOwnersSemiCondensed.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogOwnersSemiCondensed.TabIndex = 13
        Me.cmdDogOwnersSemiCondensed.Text = "(12) Dog Owners Semi Condensed"
        '
        'cmdDogOwners
        '
        Me.cmdDogOwners.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogOwners.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogOwners.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogOwners.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogOwners.Location = New System.Drawing.Point(16, 16)
        Me.cmdDogOwners.Name = "cmdDogOwners"
        Me.cmdDogOwners.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogOwners.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogOwners.TabIndex = 12
        Me.cmdDogOwners.Text = "(11) Dog Owners"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.cmdOwnersWithoutPets)
        Me.Frame5.Controls.Add(Me.cmdLateFees)
        Me.Frame5.Controls.Add(Me.cmdDepositByLicenseDateRange)
        Me.Frame5.Controls.Add(Me.cmdDeposit)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(16, 232)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(265, 184)
        Me.Frame5.TabIndex = 27
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Financial Reports"
        '
        'cmdOwnersWithoutPets
        '
        Me.cmdOwnersWithoutPets.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOwnersWithoutPets.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOwnersWithoutPets.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOwnersWithoutPets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOwnersWithoutPets.Location = New System.Drawing.Point(16, 112)
        Me.cmdOwnersWithoutPets.Name = "cmdOwnersWithoutPets"
        Me.cmdOwnersWithoutPets.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOwnersWithoutPets.Size = New System.Drawing.Size(234, 33)
        Me.cmdOwnersWithoutPets.TabIndex = 11
        Me.cmdOwnersWithoutPets.Text = "(10) Owners Without Pets"
        '
        'cmdLateFees
        '
        Me.cmdLateFees.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLateFees.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLateFees.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLateFees.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLateFees.Location = New System.Drawing.Point(16, 80)
        Me.cmdLateFees.Name = "cmdLateFees"
        Me.cmdLateFees.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLateFees.Size = New System.Drawing.Size(234, 33)
        Me.cmdLateFees.TabIndex = 10
        Me.cmdLateFees.Text = "(9) Late Fees"
        '
        'cmdDepositByLicenseDateRange
        '
        Me.cmdDepositByLicenseDateRange.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDepositByLicenseDateRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDepositByLicenseDateRange.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDepositByLicenseDateRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDepositByLicenseDateRange.Location = New System.Drawing.Point(16, 48)
        Me.cmdDepositByLicenseDateRange.Name = "cmdDepositByLicenseDateRange"
        Me.cmdDepositByLicenseDateRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDepositByLicenseDateRange.Size = New System.Drawing.Size(234, 33)
        Me.cmdDepositByLicenseDateRange.TabIndex = 9
        Me.cmdDepositByLicenseDateRange.Text = "(8) Deposit By License Date Range"
        '
        'cmdDeposit
        '
        Me.cmdDeposit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeposit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeposit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeposit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeposit.Location = New System.Drawing.Point(16, 16)
        Me.cmdDeposit.Name = "cmdDeposit"
        Me.cmdDeposit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeposit.Size = New System.Drawing.Size(234, 33)
        Me.cmdDeposit.TabIndex = 8
        Me.cmdDeposit.Text = "(7) Deposit By Tag Range"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.cmdDuplicateDogs)
        Me.Frame6.Controls.Add(Me.cmdDogsByBreed)
        Me.Frame6.Controls.Add(Me.cmdComment)
        Me.Frame6.Controls.Add(Me.cmdAddressLabelsForUnlicensedDogs)
        Me.Frame6.Controls.Add(Me.cmdRabiesExp)
        Me.Frame6.Controls.Add(Me.cmdDogsNotLicensedCondensed)
        Me.Frame6.Controls.Add(Me.cmdDogsNotLicensed)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(288, 232)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(265, 265)
        Me.Frame6.TabIndex = 28
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Non-Compliance Reports"
        '
        'cmdDuplicateDogs
        '
        Me.cmdDuplicateDogs.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDuplicateDogs.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDuplicateDogs.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDuplicateDogs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDuplicateDogs.Location = New System.Drawing.Point(16, 216)
        Me.cmdDuplicateDogs.Name = "cmdDuplicateDogs"
        Me.cmdDuplicateDogs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDuplicateDogs.Size = New System.Drawing.Size(234, 33)
        Me.cmdDuplicateDogs.TabIndex = 24
        Me.cmdDuplicateDogs.Text = "(23) Duplicate Dogs"
        '
        'cmdDogsByBreed
        '
        Me.cmdDogsByBreed.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogsByBreed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogsByBreed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogsByBreed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogsByBreed.Location = New System.Drawing.Point(16, 184)
        Me.cmdDogsByBreed.Name = "cmdDogsByBreed"
        Me.cmdDogsByBreed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogsByBreed.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogsByBreed.TabIndex = 23
        Me.cmdDogsByBreed.Text = "(22) Dogs By Breed"
        '
        'cmdComment
        '
        Me.cmdComment.BackColor = System.Drawing.SystemColors.Control
        Me.cmdComment.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdComment.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdComment.Location = New System.Drawing.Point(16, 152)
        Me.cmdComment.Name = "cmdComment"
        Me.cmdComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdComment.Size = New System.Drawing.Size(234, 33)
        Me.cmdComment.TabIndex = 22
        Me.cmdComment.Text = "(21) Comments"
        '
        'cmdAddressLabelsForUnlicensedDogs
        '
        Me.cmdAddressLabelsForUnlicensedDogs.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddressLabelsForUnlicensedDogs.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddressLabelsForUnlicensedDogs.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddressLabelsForUnlicensedDogs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddressLabelsForUnlicensedDogs.Location = New System.Drawing.Point(16, 120)
        Me.cmdAddressLabelsForUnlicensedDogs.Name = "cmdAddressLabelsForUnlicensedDogs"
        Me.cmdAddressLabelsForUnlicensedDogs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddressLabelsForUnlicensedDogs.Size = New System.Drawing.Size(234, 33)
        Me.cmdAddressLabelsForUnlicensedDogs.TabIndex = 21
        Me.cmdAddressLabelsForUnlicensedDogs.Text = "(20) Address Labels For Unlicensed Dogs"
        '
        'cmdRabiesExp
        '
        Me.cmdRabiesExp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRabiesExp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRabiesExp.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRabiesExp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRabiesExp.Location = New System.Drawing.Point(16, 88)
        Me.cmdRabiesExp.Name = "cmdRabiesExp"
        Me.cmdRabiesExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRabiesExp.Size = New System.Drawing.Size(234, 33)
        Me.cmdRabiesExp.TabIndex = 20
        Me.cmdRabiesExp.Text = "(19) Rabies Expiration"
        '
        'cmdDogsNotLicensedCondensed
        '
        Me.cmdDogsNotLicensedCondensed.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogsNotLicensedCondensed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogsNotLicensedCondensed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogsNotLicensedCondensed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogsNotLicensedCondensed.Location = New System.Drawing.Point(16, 56)
        Me.cmdDogsNotLicensedCondensed.Name = "cmdDogsNotLicensedCondensed"
        Me.cmdDogsNotLicensedCondensed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogsNotLicensedCondensed.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogsNotLicensedCondensed.TabIndex = 19
        Me.cmdDogsNotLicensedCondensed.Text = "(18) Dogs Not Licensed Condensed"
        '
        'cmdDogsNotLicensed
        '
        Me.cmdDogsNotLicensed.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDogsNotLicensed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDogsNotLicensed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDogsNotLicensed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDogsNotLicensed.Location = New System.Drawing.Point(16, 24)
        Me.cmdDogsNotLicensed.Name = "cmdDogsNotLicensed"
        Me.cmdDogsNotLicensed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDogsNotLicensed.Size = New System.Drawing.Size(234, 33)
        Me.cmdDogsNotLicensed.TabIndex = 18
        Me.cmdDogsNotLicensed.Text = "(17) Dogs Not Licensed"
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdCatAddressLabelsNotLicensed)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdCatAddressLabelsAll)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdCatSexSummary)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdCatsNotLicensed)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdCatOwners)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdCatTagNumbersSelectedByTagNumbers)
        Me._SSTab1_TabPage1.Controls.Add(Me.cmdCatTagNumbers)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(569, 551)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Cat Reports"
        '
        'cmdCatAddressLabelsNotLicensed
        '
        Me.cmdCatAddressLabelsNotLicensed.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCatAddressLabelsNotLicensed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCatAddressLabelsNotLicensed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCatAddressLabelsNotLicensed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCatAddressLabelsNotLicensed.Location = New System.Drawing.Point(24, 232)
        Me.cmdCatAddressLabelsNotLicensed.Name = "cmdCatAddressLabelsNotLicensed"
        Me.cmdCatAddressLabelsNotLicensed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCatAddressLabelsNotLicensed.Size = New System.Drawing.Size(264, 33)
        Me.cmdCatAddressLabelsNotLicensed.TabIndex = 24
        Me.cmdCatAddressLabelsNotLicensed.Text = "(7) Address Labels For All Unlicensed Cats"
        '
        'cmdCatAddressLabelsAll
        '
        Me.cmdCatAddressLabelsAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCatAddressLabelsAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCatAddressLabelsAll.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCatAddressLabelsAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCatAddressLabelsAll.Location = New System.Drawing.Point(24, 200)
        Me.cmdCatAddressLabelsAll.Name = "cmdCatAddressLabelsAll"
        Me.cmdCatAddressLabelsAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCatAddressLabelsAll.Size = New System.Drawing.Size(264, 33)
        Me.cmdCatAddressLabelsAll.TabIndex = 23
        Me.cmdCatAddressLabelsAll.Text = "(6) Address Labels For All Cats"
        '
        'cmdCatSexSummary
        '
        Me.cmdCatSexSummary.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCatSexSummary.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCatSexSummary.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCatSexSummary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCatSexSummary.Location = New System.Drawing.Point(24, 168)
        Me.cmdCatSexSummary.Name = "cmdCatSexSummary"
        Me.cmdCatSexSummary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCatSexSummary.Size = New System.Drawing.Size(264, 33)
        Me.cmdCatSexSummary.TabIndex = 22
        Me.cmdCatSexSummary.Text = "(5) Cat Sex Summary"
        '
        'cmdCatsNotLicensed
        '
        Me.cmdCatsNotLicensed.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCatsNotLicensed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCatsNotLicensed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCatsNotLicensed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCatsNotLicensed.Location = New System.Drawing.Point(24, 136)
        Me.cmdCatsNotLicensed.Name = "cmdCatsNotLicensed"
        Me.cmdCatsNotLicensed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCatsNotLicensed.Size = New System.Drawing.Size(264, 33)
        Me.cmdCatsNotLicensed.TabIndex = 21
        Me.cmdCatsNotLicensed.Text = "(4) Cats Not Licensed"
        '
        'cmdCatOwners
        '
        Me.cmdCatOwners.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCatOwners.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCatOwners.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCatOwners.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCatOwners.Location = New System.Drawing.Point(24, 104)
        Me.cmdCatOwners.Name = "cmdCatOwners"
        Me.cmdCatOwners.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCatOwners.Size = New System.Drawing.Size(264, 33)
        Me.cmdCatOwners.TabIndex = 20
        Me.cmdCatOwners.Text = "(3) Cat Owners"
        '
        'cmdCatTagNumbersSelectedByTagNumbers
        '
        Me.cmdCatTagNumbersSelectedByTagNumbers.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCatTagNumbersSelectedByTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCatTagNumbersSelectedByTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCatTagNumbersSelectedByTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCatTagNumbersSelectedByTagNumbers.Location = New System.Drawing.Point(24, 72)
        Me.cmdCatTagNumbersSelectedByTagNumbers.Name = "cmdCatTagNumbersSelectedByTagNumbers"
        Me.cmdCatTagNumbersSelectedByTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCatTagNumbersSelectedByTagNumbers.Size = New System.Drawing.Size(264, 33)
        Me.cmdCatTagNumbersSelectedByTagNumbers.TabIndex = 19
        Me.cmdCatTagNumbersSelectedByTagNumbers.Text = "(2) Cat Tag Numbers Selected By Tag Numbers"
        '
        'cmdCatTagNumbers
        '
        Me.cmdCatTagNumbers.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCatTagNumbers.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCatTagNumbers.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCatTagNumbers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCatTagNumbers.Location = New System.Drawing.Point(24, 40)
        Me.cmdCatTagNumbers.Name = "cmdCatTagNumbers"
        Me.cmdCatTagNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCatTagNumbers.Size = New System.Drawing.Size(264, 33)
        Me.cmdCatTagNumbers.TabIndex = 18
        Me.cmdCatTagNumbers.Text = "(1) Cat Tag Numbers"
        '
        'frmReports
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(595, 591)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.SSTab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "frmReports"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports"
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
