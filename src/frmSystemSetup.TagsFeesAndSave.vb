' Saves the system setup form's settings and keeps its list of sex types and fees in step with the
' SexTypesFeesAllocations table. Save runs AllFieldsAreValid first, then each section's save
' routine, and finally stores the auto-update setting. Each list row carries "KEY:<SexID>" in its
' Tag. SaveSexFeesAllocationsTable uses that key to choose between updating an existing row and
' inserting a new one, then deletes table rows absent from the list. The sub-item order built by
' SetupSexFeesAllocationsTable must match the indexes 1 to 10 read back when saving, and a
' successful fee save recomputes every animal's fees.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmSystemSetup
    Inherits System.Windows.Forms.Form

	Public Function SaveTagNumbers() As Boolean
		' Any error, including an empty TagNumbers table that makes Rows(0) fail, jumps to
		' ErrHandler, and the function returns False without showing a message.
		On Error GoTo ErrHandler

		Dim dbID As DataUpdater = gdb.SelectUpdateable("Select * From TagNumbers")
		With dbID.Rows(0)

			.Item("StartingDogTagNumber") = txtStartingDogTagNumber.Text
			.Item("StartingCatTagNumber") = txtStartingCatTagNumber.Text
			' Stored as the flag "Y" or "N" rather than as a Boolean.
			.Item("EachPetHasOwnTag") = VB.IIf(optEachTypeofPetHasitsOwnTagNumbers.Checked = True, "Y", "N")

			.Item("UseAutoLateFee") = VB.IIf(chkApplyLateFee.CheckState = System.Windows.Forms.CheckState.Checked, "Y", "N")
			.Item("FromMonth") = txtFromMonth.Text
			.Item("FromDay") = txtFromDay.Text
			.Item("ToMonth") = txtToMonth.Text
			.Item("ToDay") = txtToDay.Text
			' A blank late fee is stored as "0". Any other text goes through CDec, so text that
			' fails to convert raises an error and the save returns False.
			.Item("LateFee") = If(Trim(txtLateFee.Text) = "", "0", CObj(CDec(txtLateFee.Text)))


		End With

		' Writes back the single edited row. A failure here also returns False.
		dbID.Update()

		dbID.Close()
		dbID = Nothing

		SaveTagNumbers = True
		Exit Function
ErrHandler: 
		Exit Function

	End Function
	Public Sub SetupSexFeesAllocationsTable()

        Dim dbList As System.Data.DataTable
        Dim dbItem As DataRow
		Dim item As System.Windows.Forms.ListViewItem
		Dim sSQL As String

        Me.lstSexTypesAndFees.Items.Clear()

        sSQL = "Select * From SexTypesFeesAllocations Order By AnimalType, SexType;"

        dbList = gdb.SelectTable(sSQL)

        ''Build the Column Widths
        Dim PanelWidth As Integer
        PanelWidth = lstSexTypesAndFees.Width
        Me.lstSexTypesAndFees.Columns.Clear()
        ' Each of the eleven columns gets 20% of the list width, so together they span about 2.2
        ' widths. For example, a 500-pixel list gives 100-pixel columns and needs horizontal
        ' scrolling.
        Me.lstSexTypesAndFees.Columns.Add("Sex Type", CInt(PanelWidth * 0.2), HorizontalAlignment.Left)
        Me.lstSexTypesAndFees.Columns.Add("Animal Type", CInt(PanelWidth * 0.2), HorizontalAlignment.Left)
        Me.lstSexTypesAndFees.Columns.Add("Fee", CInt(PanelWidth * 0.2), HorizontalAlignment.Right)
        Me.lstSexTypesAndFees.Columns.Add("Split 1", CInt(PanelWidth * 0.2), HorizontalAlignment.Right)
        Me.lstSexTypesAndFees.Columns.Add("Split 1 Description", CInt(PanelWidth * 0.2), HorizontalAlignment.Left)
        Me.lstSexTypesAndFees.Columns.Add("Split 2", CInt(PanelWidth * 0.2), HorizontalAlignment.Right)
        Me.lstSexTypesAndFees.Columns.Add("Split 2 Description", CInt(PanelWidth * 0.2), HorizontalAlignment.Left)
        Me.lstSexTypesAndFees.Columns.Add("Split 3", CInt(PanelWidth * 0.2), HorizontalAlignment.Right)
        Me.lstSexTypesAndFees.Columns.Add("Split 3 Description", CInt(PanelWidth * 0.2), HorizontalAlignment.Left)
        Me.lstSexTypesAndFees.Columns.Add("Split 4", CInt(PanelWidth * 0.2), HorizontalAlignment.Right)
        Me.lstSexTypesAndFees.Columns.Add("Split 4 Description", CInt(PanelWidth * 0.2), HorizontalAlignment.Left)

        For Each dbItem In dbList.Rows
            ' Lets the form repaint while rows are being added.
            System.Windows.Forms.Application.DoEvents()
            item = New System.Windows.Forms.ListViewItem(NoNull(dbItem.Item("SexType"), "").ToString)
            ' SaveSexFeesAllocationsTable reads the text after ":" as the SexID. An item without
            ' this key is inserted as a new row.
            item.Tag = "KEY:" & dbItem.Item("SexID")

            item.SubItems.Add(NoNullString(dbItem.Item("AnimalType")))
            ' Money columns are shown as currency text and are converted back with CDec when
            ' saving.
            item.SubItems.Add(VB.FormatCurrency(NoNullDecimal(dbItem.Item("Fee")), 2))
            item.SubItems.Add(VB.FormatCurrency(NoNullDecimal(dbItem.Item("Split1")), 2))
            item.SubItems.Add(NoNullString(dbItem.Item("Split1Desc")))
            item.SubItems.Add(VB.FormatCurrency(NoNullDecimal(dbItem.Item("Split2")), 2))
            item.SubItems.Add(NoNullString(dbItem.Item("Split2Desc")))
            item.SubItems.Add(VB.FormatCurrency(NoNullDecimal(dbItem.Item("Split3")), 2))
            item.SubItems.Add(NoNullString(dbItem.Item("Split3Desc")))
            item.SubItems.Add(VB.FormatCurrency(NoNullDecimal(dbItem.Item("Split4")), 2))
            item.SubItems.Add(NoNullString(dbItem.Item("Split4Desc")))

            Me.lstSexTypesAndFees.Items.Add(item)
        Next

    End Sub
    Public Function SaveSexFeesAllocationsTable() As Boolean
        On Error GoTo ErrHandler
        Dim bReturn As Boolean
        Dim item As System.Windows.Forms.ListViewItem
        Dim dbItem As DataRow
        Dim dbFeeAllocationsUpdate As DataUpdater
        Dim sSQL As String
        Dim strKeys As String = String.Empty
        Dim nKey As String

        ' An empty list takes the Else branch, which deletes every row in the table.
        If Me.lstSexTypesAndFees.Items.Count() > 0 Then
            For Each item In Me.lstSexTypesAndFees.Items
                nKey = Trim(CharsRightOfValue(CStr(item.Tag), ":"))
                If nKey <> "" Then
                    ' The row is updated only if it still exists. A keyed item whose row has gone
                    ' is skipped, although its key is still kept at the end of the loop.
                    sSQL = "Select count(*) From SexTypesFeesAllocations S Where S.SexID = " & nKey & " ;"
                    If gdb.SelectInteger(sSQL) > 0 Then
                        sSQL = "Update SexTypesFeesAllocations Set "
                        ' Doubling single quotes keeps apostrophes in the text from ending the SQL
                        ' string literal.
                        sSQL = sSQL & "SexType = '" & VB.Replace(item.Text, "'", "''") & "', "
                        sSQL = sSQL & "AnimalType = '" & VB.Replace(item.SubItems(1).Text, "'", "''") & "', "
                        sSQL = sSQL & "Fee = " & CDec(item.SubItems(2).Text) & ", "
                        sSQL = sSQL & "Split1 = " & CDec(item.SubItems(3).Text) & ", "
                        sSQL = sSQL & "Split1Desc = '" & VB.Replace(item.SubItems(4).Text, "'", "''") & "', "
                        sSQL = sSQL & "Split2 = " & CDec(item.SubItems(5).Text) & ", "
                        sSQL = sSQL & "Split2Desc = '" & VB.Replace(item.SubItems(6).Text, "'", "''") & "', "
                        sSQL = sSQL & "Split3 = " & CDec(item.SubItems(7).Text) & ", "
                        sSQL = sSQL & "Split3Desc = '" & VB.Replace(item.SubItems(8).Text, "'", "''") & "', "
                        sSQL = sSQL & "Split4 = " & CDec(item.SubItems(9).Text) & ", "
                        sSQL = sSQL & "Split4Desc = '" & VB.Replace(item.SubItems(10).Text, "'", "''") & "' "
                        sSQL = sSQL & "Where SexID = " & nKey & "; "
                        gdb.ExecuteNonQuery(sSQL)

                    End If
                Else
                    ' "Where 1=2" returns no rows, so the updater has the table's columns but is
                    ' empty, ready for NewRow. SexID is passed as the key column.
                    dbFeeAllocationsUpdate = gdb.SelectUpdateable("Select * From SexTypesFeesAllocations Where 1=2", "SexID")
                    dbItem = dbFeeAllocationsUpdate.NewRow

                    dbItem.Item("SexType") = item.Text
                    dbItem.Item("AnimalType") = item.SubItems(1).Text
                    dbItem.Item("Fee") = CDec(item.SubItems(2).Text)
                    dbItem.Item("Split1") = CDec(item.SubItems(3).Text)
                    dbItem.Item("Split1Desc") = item.SubItems(4).Text
                    dbItem.Item("Split2") = CDec(item.SubItems(5).Text)
                    dbItem.Item("Split2Desc") = item.SubItems(6).Text
                    dbItem.Item("Split3") = CDec(item.SubItems(7).Text)
                    dbItem.Item("Split3Desc") = item.SubItems(8).Text
                    dbItem.Item("Split4") = CDec(item.SubItems(9).Text)
                    dbItem.Item("Split4Desc") = item.SubItems(10).Text

                    dbFeeAllocationsUpdate.AddRow(dbItem)

                    dbFeeAllocationsUpdate.Update()

                    ' The new row's SexID, read after Update, joins the keep-list so the later
                    ' Delete does not remove the row just inserted.
                    strKeys = strKeys & dbItem.Item("SexID") & ", "

                    dbFeeAllocationsUpdate.Close()

                End If
                If nKey <> "" Then strKeys = strKeys & nKey & ", "
            Next item


            strKeys = Trim(strKeys)

            ' Drops the trailing comma. For example, "3, 7, " becomes "3, 7," after Trim and then
            ' "3, 7".
            strKeys = VB.Left(strKeys, Len(strKeys) - 1)

            ' Removes table rows whose SexID is no longer in the list, so deletions made in the
            ' list reach the table.
            sSQL = "Delete From SexTypesFeesAllocations Where SexID not in (" & strKeys & ");"

            gdb.ExecuteNonQuery(sSQL)

        Else
            sSQL = "Delete From SexTypesFeesAllocations ;"
            gdb.ExecuteNonQuery(sSQL)
        End If
        bReturn = True
        ' Runs only when no error occurred, because an error exits through ErrHandler first and
        ' returns False.
        UpdatePetsWithNewFees()
LeaveFunction:
        SaveSexFeesAllocationsTable = bReturn
        Exit Function
ErrHandler:
        Exit Function
    End Function

    ''' <summary>
    ''' Sets each animal's LicenseFee to the fee of its sex type, and TotalPaid to that fee plus the
    ''' animal's own LateFee. For example, a fee of 10.00 and a late fee of 5.00 give 15.00. Earlier
    ''' TotalPaid values are overwritten; an animal with no sex type row keeps its fees. All rows are
    ''' written in one Update.
    ''' </summary>
    Public Sub UpdatePetsWithNewFees()
        Dim sSQL As String
		Dim dbLicenseUpdate As DataUpdater
		Dim dbItem As DataRow
		Dim dbSexType As DataRow

		dbLicenseUpdate = gdb.SelectUpdateable("Select * From Animals", "AnimalID")

		For	Each dbItem In dbLicenseUpdate.Rows

			' The animal's SexID passes through NoNullDecimal before being placed into the query.
			' The query runs once per animal.
			sSQL = "Select Fee From SexTypesFeesAllocations Where SexID = " & NoNullDecimal(dbItem("SexID"))

			dbSexType = gdb.SelectRow(sSQL)

			' A missing sex type row leaves that animal's fees unchanged.
			If dbSexType IsNot Nothing Then
				dbItem("LicenseFee") = NoNullDecimal(dbSexType.Item("Fee"))
				dbItem("TotalPaid") = NoNullDecimal(dbSexType.Item("Fee")) + NoNullDecimal(dbItem.Item("LateFee"))
			End If

		Next

		' All changed animal rows are written together.
		dbLicenseUpdate.Update()
		dbLicenseUpdate.Close()
		dbLicenseUpdate = Nothing

	End Sub
	
    Private Sub frmSystemSetup_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' The SETUP record is unlocked only when entry was allowed.
        If RecordEntryAllowed Then
            UnlockRecord("SETUP", 1)
        End If
    End Sub

    Private Sub txtLateFee_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLateFee.Leave
        If IsNumeric(txtLateFee.Text) Then
            ' Reformats a numeric late fee as currency with two decimals when focus leaves the
            ' box. Other text is left for AllFieldsAreValid to reject.
            txtLateFee.Text = VB.FormatCurrency(txtLateFee.Text, 2)
        End If
    End Sub

    Private Sub txtNumberOfLicensesToPrint_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNumberOfLicensesToPrint.TextChanged
        ' Non-numeric text is replaced with "1" before the comparison below converts the text to a
        ' number.
        If Not IsNumeric(txtNumberOfLicensesToPrint.Text) Then
            gnRetVal = MsgBox("This must be a numeric value", MsgBoxStyle.Exclamation, gcProjectName)
            txtNumberOfLicensesToPrint.Text = "1"
        End If
        If txtNumberOfLicensesToPrint.Text < 0 Then
            gnRetVal = MsgBox("This must be a positive value", MsgBoxStyle.Exclamation, gcProjectName)
            txtNumberOfLicensesToPrint.Text = "1"
        End If
    End Sub

    Public Sub Save(ByVal sExit As String)
		Dim bReturn As Boolean
		' The buttons are disabled during the save. They are re-enabled at the end unless the form
		' closes.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		cmdCancel.Enabled = False
		cmdSave.Enabled = False

		If AllFieldsAreValid Then

			bReturn = True

			' VB's And does not short-circuit, so every save routine still runs after an earlier
			' one has failed. bReturn then records whether all of them succeeded.
			bReturn = bReturn And SaveMunicipality()

			bReturn = bReturn And SavePrinter()

			bReturn = bReturn And SaveTagNumbers()

			bReturn = bReturn And SaveZipTable()

			bReturn = bReturn And SaveVetTable()

			bReturn = bReturn And SaveSexFeesAllocationsTable()

            ' The auto-update choice is saved whenever validation passes, even if a table save
            ' failed.
            My.Settings.CheckForUpdates = chkAutoUpdate.Checked

            My.Settings.Save()

			If bReturn = False Then
				gnRetVal = MsgBox("Error occured during update. Please review changed data.", MsgBoxStyle.OKOnly, gcProjectName)
			Else
				' The form closes only on full success when "Exit" is passed. Otherwise it stays
				' open with its buttons re-enabled.
				If sExit = "Exit" Then
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					Me.Close()
					Exit Sub
				End If
			End If
        End If

		cmdCancel.Enabled = True
		cmdSave.Enabled = True
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

	End Sub

	''' <summary>
	''' Stops at the first failing check, shows one message and returns False. The late fee range
	''' and dates are checked only when the late fee box is ticked.
	''' </summary>
	Public Function AllFieldsAreValid() As Boolean
		Dim bReturn As Boolean

		'First Page

		bReturn = False

		If Not IsNumeric(txtNumberOfLicensesToPrint.Text) Then
			gnRetVal = MsgBox("The number of receipts to print must be numeric", MsgBoxStyle.Exclamation, gcProjectName)
			GoTo LeaveFunction
		End If

		If Not IsNumeric(txtStartingDogTagNumber.Text) Then
			gnRetVal = MsgBox("The dog tag number must be numeric", MsgBoxStyle.Exclamation, gcProjectName)
			GoTo LeaveFunction
		End If


		If Not IsNumeric(txtStartingCatTagNumber.Text) Then
			gnRetVal = MsgBox("The cat tag number must be numeric", MsgBoxStyle.Exclamation, gcProjectName)
			GoTo LeaveFunction
		End If


		If chkApplyLateFee.CheckState = System.Windows.Forms.CheckState.Checked Then
			' Or evaluates all four checks, so any single non-numeric part rejects the range.
			If Not IsNumeric(txtFromMonth.Text) Or Not IsNumeric(txtFromDay.Text) Or Not IsNumeric(txtToMonth.Text) Or Not IsNumeric(txtToDay.Text) Then
				gnRetVal = MsgBox("The date values must be numeric", MsgBoxStyle.Exclamation, gcProjectName)
				GoTo LeaveFunction
			End If

			If Not IsNumeric(txtLateFee.Text) Then
				gnRetVal = MsgBox("The late fee must be numeric", MsgBoxStyle.Exclamation, gcProjectName)
				GoTo LeaveFunction
			End If
			' Runs only after the four date parts have passed IsNumeric, so the CShort calls in
			' LateFeeDatesAreOK get numeric text.
			If Not LateFeeDatesAreOK() Then
				gnRetVal = MsgBox("The late fee 'To Date' must be later than the late fee 'From Date'.  They must be for the current year. ", MsgBoxStyle.Exclamation, gcProjectName)
				GoTo LeaveFunction
			End If

		End If

		bReturn = True


LeaveFunction: 
		AllFieldsAreValid = bReturn

	End Function

	''' <summary>
	''' Compares month first and uses the day only to break a tie, so the To date must fall strictly
	''' after the From date. For example, 2/28 to 3/1 is OK, but 3/15 to 3/10, or two equal dates,
	''' is not.
	''' </summary>
	Public Function LateFeeDatesAreOK() As Boolean

		If CShort(txtToMonth.Text) > CShort(txtFromMonth.Text) Then
			LateFeeDatesAreOK = True
		ElseIf CShort(txtToMonth.Text) < CShort(txtFromMonth.Text) Then 
			LateFeeDatesAreOK = False
		ElseIf CShort(txtToMonth.Text) = CShort(txtFromMonth.Text) Then 
			If CShort(txtToDay.Text) > CShort(txtFromDay.Text) Then
				LateFeeDatesAreOK = True
			Else
				LateFeeDatesAreOK = False
			End If
		End If

	End Function
	
    Private Sub lstSexTypesAndFees_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSexTypesAndFees.DoubleClick
        ' Double-clicking a list runs the same handler as its Edit button, passing that button as
        ' the sender.
        Call cmdSexTypesEdit_Click(cmdSexTypesEdit, System.EventArgs.Empty)
    End Sub
    Private Sub lstVetNameTable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVetNameTable.DoubleClick
        Call cmdVetEdit_Click(cmdVetEdit, System.EventArgs.Empty)
    End Sub
    Private Sub lstZipCodeTable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstZipCodeTable.DoubleClick
        Call cmdZipEdit_Click(cmdZipEdit, System.EventArgs.Empty)
    End Sub
    Private Sub frmSystemSetup_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus moves to the municipality box only on the form's first activation.
        If Me.m_FirstActivation Then
            txtMunicipality.Focus()
            m_FirstActivation = False
        End If

    End Sub
End Class
