''' <summary>
''' Lets the user pick, locate or create the PetLicensing.mdb database and stores the chosen path.
''' The path text box is the shared state: it is filled from saved settings on load and by the
''' open-existing and create-new handlers. It is only written to settings and the global path when
''' OK passes validation. Create-new copies a template from the Data folder under the application's
''' base directory. A separate button clears edit and lock flags in four tables.
''' </summary>
Friend Class frmDBSetup
	Inherits System.Windows.Forms.Form
	Private Sub frmDBSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.txtDatabasePath.Text = My.Settings.Database

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim strPath As String = txtDatabasePath.Text

        ' Both sides have forward slashes turned into backslashes, so a path typed with either
        ' separator is caught. For example, with startup path C:\App\ the prefix is C:\App\Data,
        ' and C:/App/Data/PetLicensing.mdb matches.
        If strPath.Replace("/"c, "\"c).StartsWith(Application.StartupPath.TrimEnd(System.IO.Path.DirectorySeparatorChar).Replace("/"c, "\"c) & "\Data") Then
            MessageBox.Show("This directory is for support purposes only.  Please use a different path.", "Unsupported Path")
        ElseIf String.IsNullOrEmpty(txtDatabasePath.Text) Then
            MessageBox.Show("There is no database selected.  Please select a data path.")
        Else
            My.Settings.Database = txtDatabasePath.Text
            My.Settings.Save()

            ' The global is updated only after the settings are saved, so both hold the same path.
            gcPathToDatabase = My.Settings.Database

            ' Setting DialogResult closes a modal form, so the failure branches above leave the
            ' dialog open for another try.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOpenExisting_Click(sender As Object, e As EventArgs) Handles btnOpenExisting.Click
        Dim ofd As New OpenFileDialog

        ofd.Filter = "Pet Licensing Database|PetLicensing.mdb"
        ofd.Title = "Select existing database location"

        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDatabasePath.Text = ofd.FileName
        End If
    End Sub


    ''' <summary>
    ''' The folder root depends on the OS major version: 5 reads ALLUSERSPROFILE, 6 reads PUBLIC,
    ''' and any other version throws, which then escapes btnCreateNew_Click.
    ''' </summary>
    Private Function GetCommonDocs() As String
        Dim osVer As Version = Environment.OSVersion.Version

        If osVer.Major = 5 Then
            Return String.Format("{0}\Documents\PetLicensingData", _
                                 Environment.GetEnvironmentVariable("ALLUSERSPROFILE"))
        ElseIf osVer.Major = 6 Then
            Return String.Format("{0}\Documents\PetLicensingData", _
                                 Environment.GetEnvironmentVariable("PUBLIC"))
        Else
            Throw New Exception("This operating system is not supported.")
        End If
    End Function

    Private Sub btnCreateNew_Click(sender As Object, e As EventArgs) Handles btnCreateNew.Click
        If optLocalAllUsers.Checked Then
            Dim directory As New System.IO.DirectoryInfo(GetCommonDocs())

            If Not directory.Exists Then
                directory.Create()
            End If

            Dim mdbPath As New System.IO.FileInfo(directory.FullName.TrimEnd(System.IO.Path.DirectorySeparatorChar) & "\PetLicensing.mdb")

            ' An existing file in the shared folder is left alone and the text box keeps its old
            ' value.
            If mdbPath.Exists Then
                MessageBox.Show("A Property Tax database already exists in this location.", "Database Exists!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                System.IO.File.Copy(String.Format("{0}\Data\PetLicensing.mdb", System.AppDomain.CurrentDomain.BaseDirectory.TrimEnd(System.IO.Path.DirectorySeparatorChar)), mdbPath.FullName)
                txtDatabasePath.Text = mdbPath.FullName

                ' File.Copy carries the template's attributes over, so resetting them to Normal
                ' clears a read-only flag the template may have.
                System.IO.File.SetAttributes(mdbPath.FullName, IO.FileAttributes.Normal)
            End If
        Else
            Dim newPath As New FolderBrowserDialog

            newPath.Description = "Select new database location"

            If newPath.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim tempPath As String = String.Format("{0}\Data\PetLicensing.mdb", System.AppDomain.CurrentDomain.BaseDirectory.TrimEnd(System.IO.Path.DirectorySeparatorChar))

                ' The overwrite flag is True, so any PetLicensing.mdb already in the chosen folder
                ' is replaced without a prompt.
                System.IO.File.Copy(tempPath, String.Format("{0}\PetLicensing.mdb", newPath.SelectedPath.TrimEnd(System.IO.Path.DirectorySeparatorChar)), True)

                txtDatabasePath.Text = String.Format("{0}\PetLicensing.mdb", newPath.SelectedPath.TrimEnd(System.IO.Path.DirectorySeparatorChar))
            End If
        End If
    End Sub

    Private Sub cmdUnlockRecords_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnlockRecords.Click
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' These four updates run one after another with no transaction, and they reset the flags
        ' on every row.
        gdb.ExecuteNonQuery("Update Owners Set EditMode = 'N';")
        gdb.ExecuteNonQuery("Update TagNumbers Set Locked = 'N';")
        gdb.ExecuteNonQuery("Update Animals Set EditMode = 'N';")
        gdb.ExecuteNonQuery("Update Municipality Set EditMode = 'N';")

        System.Windows.Forms.Cursor.Current = Cursors.Default
        gnRetVal = MsgBox("Record unlocking complete", vbInformation + vbOKOnly, gcProjectName)
    End Sub

End Class
