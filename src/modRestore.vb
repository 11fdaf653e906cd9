Module modRestore
    Dim EndRestore As Boolean = False

    ''' <summary>
    ''' When source is exactly the Desktop folder, PetLicensing.mdb there is used and source is
    ''' updated ByRef. Returns False when that file is missing.
    ''' </summary>
    Public Function Restore(ByRef source As String) As Boolean
        Try
            If source = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) Then
                source = source & "\PetLicensing.mdb"
                If Not FileExists(source) Then
                    MsgBox("A backup database file does not exist on the Desktop, please run the backup process first.", MsgBoxStyle.OkOnly, "Restore Database Message")
                    Exit Function
                End If
            End If

            ' Closes the connection before copying over the live file. Afterwards it reopens the
            ' connection and reloads the tree; a failed copy reopens the program's own database.
            gdb.Close()
            FileCopy(source, gcPathToDatabase)
            SetupAndOpenConnection()
            frmMain.DefInstance.LoadTree()
            frmMain.DefInstance.ExpandTree()
            Restore = True

        Catch ex As Exception
            MsgBox("Error while attempting to restore database.  Please contact support.", MsgBoxStyle.OkOnly, "Restore Database Message")
            SetupAndOpenConnection()
            Restore = False

        End Try

    End Function

End Module
