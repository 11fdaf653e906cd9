''' <summary>
''' Keeps edit locks and looks up owners through the shared gdb connection. CheckAndLockRecord reads
''' the EditMode column of the chosen Owners, Animals or Municipality row. It claims the row by
''' writing 'Y' only when it reads 'N', and UnlockRecord writes 'N' back, so each successful lock
''' needs a later unlock with the same table name and ID. OwnerFound and OwnerExists run
''' single-value queries and treat the -1 default of SelectInteger as no match.
''' </summary>
Module modDatabase

    Function CheckAndLockRecord(ByVal TheTable As String, ByVal TheID As Integer) As Boolean
        Dim bRet As Boolean
        Dim row As DataRow
        Dim du As DataUpdater = Nothing

        Select Case TheTable
            Case "OWNER"
                du = gdb.SelectUpdateable("Select * From Owners O Where O.OwnerID = " & TheID, "OwnerID")
            Case "ANIMAL"
                du = gdb.SelectUpdateable("Select * From Animals A Where A.AnimalID = " & TheID, "AnimalID")
            Case "SETUP"
                du = gdb.SelectUpdateable("Select * From Municipality M")
        End Select

        row = du.Rows(0)
        ' Any EditMode value other than 'N' counts as locked by another user, and the row is left
        ' unchanged.
        If CStr(row("EditMode")) = "N" Then
            row("EditMode") = "Y"
            du.Update()
            bRet = True
        Else
            bRet = False
            gnRetVal = MsgBox("Another user is in this record, you may view it, but it cannot be edited at this time.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, gcProjectName)
        End If
        du.Close()
        Return bRet
    End Function

    Sub UnlockRecord(ByVal TheTable As String, ByVal TheID As Integer)
        Dim sSql As String

        Select Case TheTable
            Case "OWNER"
                sSql = "Update Owners O Set O.EditMode = 'N' Where O.OwnerID = " & TheID
                gdb.ExecuteNonQuery(sSql)
            Case "ANIMAL"
                sSql = "Update Animals A Set A.EditMode = 'N' Where A.AnimalID = " & TheID
                gdb.ExecuteNonQuery(sSql)
            Case "SETUP"
                ' SETUP has no ID, so TheID is ignored here and every Municipality row currently
                ' flagged 'Y' is cleared.
                sSql = "Update Municipality M Set M.EditMode = 'N' Where M.EditMode = 'Y'"
                gdb.ExecuteNonQuery(sSql)
        End Select
    End Sub

    Function OwnerFound(ByVal OwnerID As Integer) As Boolean
        Dim sSql As String = "Select OwnerID From Owners O Where O.OwnerID = " & OwnerID

        ' The -1 passed as the default marks a missing owner, so any ID of zero or more counts as
        ' found. The ByVal parameter is reused to hold the result and the caller's value is not
        ' touched.
        OwnerID = gdb.SelectInteger(sSql, -1)
        Return (OwnerID >= 0)

    End Function

    Function OwnerExists(ByRef OwnerID As Integer, ByVal LastName As String, ByVal FirstName As String, ByVal Address As String) As Boolean
        Dim sSql As String

        sSql = "Select OwnerID From Owners O Where O.LastName = " & Db.ToSql(LastName) & _
               " and O.FirstName = " & Db.ToSql(FirstName) & _
               " and O.Address = " & Db.ToSql(Address)
        ' OwnerID is ByRef, so the caller gets back the matching ID, or -1 when no owner has
        ' exactly this last name, first name and address.
        OwnerID = gdb.SelectInteger(sSql, -1)
        Return (OwnerID >= 0)

    End Function

End Module
