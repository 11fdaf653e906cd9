' Declares the setup form's state: a constructor that builds the controls, a Dispose override that
' releases the component container, the control fields, and three form-level fields. The controls
' are declared WithEvents, so event handlers can attach to them through Handles clauses. They are
' also Public, so other code in the assembly can read or set them directly. InitializeComponent
' must run before any control field is used, because the fields stay Nothing until it assigns
' them.
Option Strict Off
Option Explicit On

Partial Friend Class frmSystemSetup
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		' MyBase.New runs first so the Form base is fully set up before InitializeComponent adds
		' controls to it.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only for an explicit Dispose call; during finalization the managed
		' components are left alone and only the base cleanup runs.
		If Disposing Then
			' The container can still be Nothing if it was never created, so this check avoids a
			' NullReferenceException.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' This runs whether Disposing is True or False, so the base Form always releases its own
		' resources.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents txtMunicipality As System.Windows.Forms.TextBox
	Public WithEvents txtCounty As System.Windows.Forms.TextBox
	Public WithEvents txtZip As System.Windows.Forms.TextBox
	Public WithEvents txtState As System.Windows.Forms.TextBox
	Public WithEvents txtCity As System.Windows.Forms.TextBox
	Public WithEvents txtAddress As System.Windows.Forms.TextBox
	Public WithEvents txtTreasurersName As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents cboPrinter As System.Windows.Forms.ComboBox
	Public WithEvents chkPreviewReceipt As System.Windows.Forms.CheckBox
	Public WithEvents chkPreviewReports As System.Windows.Forms.CheckBox
	Public WithEvents txtCommentForReceipt As System.Windows.Forms.TextBox
	Public WithEvents chkPrintHeadingOnLicenses As System.Windows.Forms.CheckBox
	Public WithEvents txtNumberOfLicensesToPrint As System.Windows.Forms.TextBox
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents cmdZipRemove As System.Windows.Forms.Button
	Public WithEvents cmdZipEdit As System.Windows.Forms.Button
	Public WithEvents cmdZipAdd As System.Windows.Forms.Button
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents cmdVetRemove As System.Windows.Forms.Button
	Public WithEvents cmdVetEdit As System.Windows.Forms.Button
	Public WithEvents cmdVetAdd As System.Windows.Forms.Button
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents _SSTab1_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents chkApplyLateFee As System.Windows.Forms.CheckBox
	Public WithEvents txtFromMonth As System.Windows.Forms.TextBox
	Public WithEvents txtFromDay As System.Windows.Forms.TextBox
	Public WithEvents txtToMonth As System.Windows.Forms.TextBox
	Public WithEvents txtToDay As System.Windows.Forms.TextBox
	Public WithEvents txtLateFee As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
#End Region 

    ''' <summary>
    ''' Typed as Object, so with Option Strict Off any member call on it is late-bound and resolved
    ''' only at run time; a misspelled or missing member fails when called, not at compile time.
    ''' </summary>
    Dim SexTypeAllocationsList As Object
    Dim RecordEntryAllowed As Boolean
    ''' <summary>
    ''' The initializer runs as part of construction, so every new instance of the form starts with
    ''' this flag set to True.
    ''' </summary>
    Dim m_FirstActivation As Boolean = True

End Class
