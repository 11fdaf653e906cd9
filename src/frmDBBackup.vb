' Lets the user pick a backup destination, either the desktop folder or a path typed or chosen in
' a save dialog, and passes it to Backup. SetButtons runs on load and after each option or path
' change, keeping the path box and the Browse and Backup buttons in step with the choice. The form
' closes only when Backup returns True.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmDBBackup
	Inherits System.Windows.Forms.Form
	    Private Sub cmdBackup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBackup.Click
        Dim lReturn As Boolean
        Dim sPath As String

        ' The desktop case passes a folder path, while the other case passes whatever text is in
        ' the box.
        If obDesktop.Checked Then
            sPath = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            lReturn = Backup(sPath)
        Else
            sPath = txtPath.Text
            lReturn = Backup(sPath)
        End If

        ' A False result leaves the form open so the user can change the path and try again.
        If lReturn Then
            Me.Close()
        End If

    End Sub

    Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click
        cdSaveFile.Filter = "Pets Licensing (PetLicensing*.mdb)|PetLicensing*.mdb|Pet Licensing.mdb (*.mdb)|*.mdb|All files (*.*)|*.*"
        cdSaveFile.FileName = "PetLicensing.mdb"
        cdSaveFile.OverwritePrompt = True

        ' Cancelling, or returning a blank name, leaves the existing path unchanged.
        If cdSaveFile.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Trim(cdSaveFile.FileName) <> "" Then
            txtPath.Text = cdSaveFile.FileName
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub frmDBBackup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SetButtons()
    End Sub

	Private Sub SetButtons()
        txtPath.Enabled = obOther.Checked
        cmdBrowse.Enabled = obOther.Checked
        ' Any non-empty text compares greater than the empty string, so even whitespace enables
        ' Backup.
        cmdBackup.Enabled = (obDesktop.Checked) Or (txtPath.Text > "")
    End Sub

	
	Private Sub obDesktop_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles obDesktop.CheckedChanged
        Dim rbSender As System.Windows.Forms.RadioButton = CType(eventSender, System.Windows.Forms.RadioButton)
        ' CheckedChanged fires for the button losing the check and for the one gaining it, so
        ' acting only on the checked one updates once per switch.
        If rbSender.Checked Then
            SetButtons()
        End If
    End Sub
	
	Private Sub obOther_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles obOther.CheckedChanged
        Dim rbSender As System.Windows.Forms.RadioButton = CType(eventSender, System.Windows.Forms.RadioButton)
        If rbSender.Checked Then
            SetButtons()
        End If
    End Sub
	
	Private Sub txtPath_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPath.TextChanged
        SetButtons()
    End Sub
End Class
