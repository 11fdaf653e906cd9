Partial Class frmSystemSetup
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdDeleteAllCatsForYearYYYY As System.Windows.Forms.Button
    Public WithEvents cmdDeleteAllDogsForYearYYYY As System.Windows.Forms.Button
    Public WithEvents cmdDeleteAllMarkedForDeletion As System.Windows.Forms.Button
    Public WithEvents cmdClearCheckNumbers As System.Windows.Forms.Button
    Public WithEvents cmdClearLateFees As System.Windows.Forms.Button
    Public WithEvents cmdClearCatTagNumbersGreaterThanX As System.Windows.Forms.Button
    Public WithEvents cmdClearCatTagNumbers As System.Windows.Forms.Button
    Public WithEvents cmdClearDogTagNumbersGreaterThanX As System.Windows.Forms.Button
    Public WithEvents cmdClearDogTagNumbers As System.Windows.Forms.Button
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents optEachTypeofPetHasitsOwnTagNumbers As System.Windows.Forms.RadioButton
    Public WithEvents optAllPetsUsetheSameTagNumbers As System.Windows.Forms.RadioButton
    Public WithEvents txtStartingCatTagNumber As System.Windows.Forms.TextBox
    Public WithEvents txtStartingDogTagNumber As System.Windows.Forms.TextBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents frameCounty As System.Windows.Forms.GroupBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents _SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents cmdSexTypesRemove As System.Windows.Forms.Button
    Public WithEvents cmdSexTypesEdit As System.Windows.Forms.Button
    Public WithEvents cmdSexTypesAdd As System.Windows.Forms.Button
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents lstVetNameTable As System.Windows.Forms.ListView
    Friend WithEvents lstZipCodeTable As System.Windows.Forms.ListView
    Friend WithEvents _SSTab1_TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoUpdate As System.Windows.Forms.CheckBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lstSexTypesAndFees As System.Windows.Forms.ListView
End Class
