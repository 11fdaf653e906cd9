''' <summary>
''' Copies the database file to a path the caller chooses, tells the user by message box whether it
''' worked, and returns the same result.
''' </summary>
Module modBackup

    ' ***************************************************************************
    ' BACKUP A FILE TO OTHER LOCATION
    ' ***************************************************************************
    Public Function Backup(ByRef destination As String) As Boolean
        Try
            ' Only an exact match with the desktop folder gets a file name appended. Because the
            ' parameter is ByRef, the caller then sees the full file path.
            If destination = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) Then
                destination = destination & "\PetLicensing.mdb"
            End If

            FileCopy(gcPathToDatabase, destination)
            MsgBox("Backup Successful!", MsgBoxStyle.OkOnly, "Backup Database Message")
            Return True
        Catch ex As Exception
            ' Any exception from the copy ends up here, so the caller learns of the failure only
            ' through the False result.
            MsgBox("Error while attempting to backup database.  Please contact support.", MsgBoxStyle.OkOnly, "Backup Database Message")
            Return False
        End Try

    End Function

End Module
