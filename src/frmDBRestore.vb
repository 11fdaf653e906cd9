' Form that restores the database from either the desktop folder or a path the user types or
' browses to, passing that path to Restore after a confirmation prompt. SetButtons keeps the
' controls consistent with the chosen option and runs on load, when an option becomes checked, and
' on each text change. On a True result the form closes, and on False an error is shown and the
' form stays open for another try.
Option Strict Off
Option Explicit On
Friend Class frmDBRestore
    Inherits System.Windows.Forms.Form
	
    Private Sub cmdRestore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRestore.Click

        Dim sPath As String

        Dim iStatus As Integer

        iStatus = MsgBox("Are you sure you want to restore the database to a previously backed up version?", MsgBoxStyle.OkCancel)

        If iStatus = MsgBoxResult.Ok Then

            If obDesktop.Checked = True Then

                ' The desktop option hands Restore a folder path, while the other branch hands it
                ' whatever text is in txtPath.
                sPath = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

                If Restore(sPath) = True Then

                    MsgBox("Database was restored successfully.  You need to close the Pets Program and restart it for the database changes to take effect.", MsgBoxStyle.Information)

                    Me.Close()

                Else

                    MsgBox("Database was not restored. Database restore failed. ", MsgBoxStyle.Critical)

                End If

            Else

                sPath = txtPath.Text

                If Restore(sPath) = True Then

                    MsgBox("Database was restored successfully.  You need to close the Pets Program and restart it for the database changes to take effect.", MsgBoxStyle.Information)

                    Me.Close()

                Else

                    MsgBox("Database was not restored. Database restore failed. ", MsgBoxStyle.Critical)

                End If

            End If
        End If

    End Sub

    Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click

        ' The first filter pair is listed first, so PetLicensing*.mdb files are what the dialog
        ' shows unless the user switches filters.
        cdOpenFile.Filter = "Pets Licensing (PetLicensing*.mdb)|PetLicensing*.mdb|PetLicensing (*.mdb)|*.mdb|All files (*.*)|*.*"

        cdOpenFile.CheckFileExists = True

        cdOpenFile.ShowReadOnly = False

        cdOpenFile.ShowDialog()

        ' The ShowDialog result is not checked, so a blank FileName is what leaves txtPath
        ' untouched.
        If Trim(cdOpenFile.FileName) <> "" Then

            txtPath.Text = cdOpenFile.FileName

        End If


    End Sub

    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click

        Me.Close()

    End Sub

    Private Sub frmDBRestore_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        SetButtons()

    End Sub

    Private Sub SetButtons()

        txtPath.Enabled = obOther.Checked

        cmdBrowse.Enabled = obOther.Checked

        ' Restore is enabled for the desktop option, or for any non-empty path, since any
        ' non-empty string compares greater than "". For example, "C:\a.mdb" with obOther checked
        ' enables it, and an empty box disables it.
        cmdRestore.Enabled = obDesktop.Checked Or txtPath.Text > ""

    End Sub

    Private Sub obDesktop_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles obDesktop.CheckedChanged

        Dim rbSender As System.Windows.Forms.RadioButton = CType(eventSender, System.Windows.Forms.RadioButton)

        ' Switching options raises CheckedChanged on both buttons, and acting only on the newly
        ' checked one runs SetButtons once per switch.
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

        ' The Restore button's enabled state depends on this text, so it is recomputed on every
        ' edit.
        SetButtons()

    End Sub

End Class
