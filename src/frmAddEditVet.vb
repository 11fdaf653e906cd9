' Edits a vet name through the shared VetTable_Renamed record: Load reads its Mode to choose add
' or edit, and OK or Cancel writes the result and a new Mode back to it before closing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmAddEditVet
	Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        VetTable_Renamed.Mode = "CANCELLED"
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' A name of only spaces counts as blank, so the form stays open and neither Name nor Mode
        ' is changed.
        If VB.Trim(txtVetName.Text) <> "" Then
            VetTable_Renamed.Name = VB.Trim(txtVetName.Text)
            VetTable_Renamed.Mode = "SAVED"
            Me.Close()
        Else
            gnRetVal = MsgBox("Vet cannot be blank", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub frmAddEditVet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Any Mode other than ADD is treated as an edit and prefills the box.
        If VetTable_Renamed.Mode = "ADD" Then
            Me.Text = "Add Vet Name"
        Else
            Me.Text = "Edit Vet Name"
            txtVetName.Text = VetTable_Renamed.Name
        End If

    End Sub
End Class
