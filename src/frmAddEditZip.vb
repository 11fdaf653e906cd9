' Adds or edits a city, state and zip entry, passing values in and out through the shared
' ZipTable_Renamed record. Its Mode selects add or edit on load and reports SAVED or CANCELLED to
' the caller.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmAddEditZip
	Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        ZipTable_Renamed.Mode = "CANCELLED"
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' All three trimmed fields must be non-empty; if any is blank, the form stays open and
        ' ZipTable_Renamed is left untouched.
        If VB.Trim(txtCity.Text) <> "" And VB.Trim(txtState.Text) <> "" And VB.Trim(txtZip.Text) <> "" Then
            ZipTable_Renamed.City = VB.Trim(txtCity.Text)
            ZipTable_Renamed.State = VB.Trim(txtState.Text)
            ZipTable_Renamed.Zip = VB.Trim(txtZip.Text)
            ZipTable_Renamed.Mode = "SAVED"
            Me.Close()
        Else
            gnRetVal = MsgBox("All fields must be filled in", MsgBoxStyle.Information, gcProjectName)
        End If

    End Sub

    Private Sub frmAddEditZip_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Only ADD starts with empty boxes; any other Mode value, including a leftover SAVED or
        ' CANCELLED, prefills them from the record.
        If ZipTable_Renamed.Mode = "ADD" Then
            Me.Text = "Add Zip"
        Else
            Me.Text = "Edit Zip"
            txtCity.Text = ZipTable_Renamed.City
            txtState.Text = ZipTable_Renamed.State
            txtZip.Text = ZipTable_Renamed.Zip
        End If

    End Sub
End Class
