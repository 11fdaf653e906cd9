' Handles the buttons and the late-fee checkbox of the system setup form. The bulk maintenance
' buttons ask for confirmation with MsgBox and then run one UPDATE or DELETE on the Animals table
' through gdb.ExecuteNonQuery. The sex type, vet and zip code lists are edited through modal
' dialogs that share state with this form through SexTypeAllocation_Renamed, VetTable_Renamed and
' ZipTable_Renamed. A handler sets Mode to ADD or EDIT, copies the selected row in when editing,
' shows the dialog, and changes the ListView only if Mode reads SAVED once the dialog closes. Rows
' store an ID in Tag as KEY:n, the same value the pets report filters on.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmSystemSetup
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Keeps the five late-fee date and amount boxes enabled only while the box is Checked. An
	''' Indeterminate state falls into the Else branch and disables them.
	''' </summary>
	Private Sub chkApplyLateFee_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkApplyLateFee.CheckStateChanged
		If chkApplyLateFee.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtFromMonth.Enabled = True
			txtFromDay.Enabled = True
			txtToMonth.Enabled = True
			txtToDay.Enabled = True
			txtLateFee.Enabled = True
		Else
			txtFromMonth.Enabled = False
			txtFromDay.Enabled = False
			txtToMonth.Enabled = False
			txtToDay.Enabled = False
			txtLateFee.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Closes without calling Save, so list edits made on this form are not passed to Save.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Resets TagNum to 0 on every CAT row after a Yes answer. No prompt is shown for a No answer.
	''' </summary>
	Private Sub cmdClearCatTagNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearCatTagNumbers.Click
		Dim strSQL As String
		gnRetVal = MsgBox("WARNING... Are you sure you want to clear all cat tag numbers?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
		If gnRetVal = MsgBoxResult.Yes Then
			' The same statement with 'DOG' is used by the dog button, so the two species are
			' cleared independently.
			strSQL = "Update Animals Set TagNum = 0 Where AnimalType = 'CAT'; "
			gdb.ExecuteNonQuery(strSQL)
			gnRetVal = MsgBox("Clear Complete", MsgBoxStyle.Information, "Tag clear")
		End If
	End Sub

	''' <summary>
	''' Clears only cat tags at or above a number the user types. Cancelling the InputBox returns an
	''' empty string, which the Trim test treats as a request to do nothing.
	''' </summary>
	Private Sub cmdClearCatTagNumbersGreaterThanX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearCatTagNumbersGreaterThanX.Click
		Dim strSQL As String
		Dim strVal As String

		strVal = InputBox("Enter the starting tag number to clear", "Clear Tags")
		If Trim(strVal) <> "" Then
			gnRetVal = MsgBox("WARNING... Are you sure you want to clear all cat tag numbers >= " & strVal & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
			If gnRetVal = MsgBoxResult.Yes Then
				' The numeric check runs only after the user confirms, so an entry such as abc
				' still gets the warning prompt before it is rejected.
				If IsNumeric(strVal) = True Then
					' CLng rounds a fractional entry before it goes into the SQL, so 500.6 clears
					' tags 501 and up, while an entry of 500 clears 500, 501 and so on.
					strSQL = "Update Animals Set TagNum = 0 Where AnimalType = 'CAT' and TagNum >= " & CLng(strVal) & "; "
					gdb.ExecuteNonQuery(strSQL)
					gnRetVal = MsgBox("Clear Complete", MsgBoxStyle.Information, "Tag clear")
				Else
					gnRetVal = MsgBox(strVal & " is not a valid tag number", MsgBoxStyle.Information, "Tag clear")
				End If
			End If
		End If

	End Sub

	''' <summary>
	''' Sets CheckNum to an empty string on every Animals row. There is no AnimalType filter, so dog
	''' and cat rows are both affected.
	''' </summary>
	Private Sub cmdClearCheckNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearCheckNumbers.Click
		Dim strSQL As String
		gnRetVal = MsgBox("WARNING... Are you sure you want to clear all check numbers and cash for dogs and cats?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
		If gnRetVal = MsgBoxResult.Yes Then
			strSQL = "Update Animals Set CheckNum = '' ; "
			gdb.ExecuteNonQuery(strSQL)
			gnRetVal = MsgBox("Deletion Complete", MsgBoxStyle.Information, "Deletion")
		End If
	End Sub

	''' <summary>
	''' Mirrors the cat clear, setting TagNum to 0 only where AnimalType is 'DOG'.
	''' </summary>
	Private Sub cmdClearDogTagNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearDogTagNumbers.Click
		Dim strSQL As String
		gnRetVal = MsgBox("WARNING... Are you sure you want to clear all dog tag numbers?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
		If gnRetVal = MsgBoxResult.Yes Then
			strSQL = "Update Animals Set TagNum = 0 Where AnimalType = 'DOG'; "
			gdb.ExecuteNonQuery(strSQL)
			gnRetVal = MsgBox("Clear Complete", MsgBoxStyle.Information, "Tag clear")
		End If
	End Sub

	''' <summary>
	''' Same flow as the cat version. It trims the input to test for a cancelled entry, confirms,
	''' checks IsNumeric, then rounds the value with CLng, so entering 1000 clears dog tags 1000 and
	''' above.
	''' </summary>
	Private Sub cmdClearDogTagNumbersGreaterThanX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearDogTagNumbersGreaterThanX.Click
		Dim strSQL As String
		Dim strVal As String

		strVal = InputBox("Enter the starting tag number to clear", "Clear Tags")
		If Trim(strVal) <> "" Then
			gnRetVal = MsgBox("WARNING... Are you sure you want to clear all dog tag numbers >= " & strVal & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
			If gnRetVal = MsgBoxResult.Yes Then
				If IsNumeric(strVal) = True Then
					strSQL = "Update Animals Set TagNum = 0 Where AnimalType = 'DOG' and TagNum >= " & CLng(strVal) & "; "
					gdb.ExecuteNonQuery(strSQL)
					gnRetVal = MsgBox("Clear Complete", MsgBoxStyle.Information, "Tag clear")
				Else
					gnRetVal = MsgBox(strVal & " is not a valid tag number", MsgBoxStyle.Information, "clear")
				End If
			End If
		End If

	End Sub

	''' <summary>
	''' Zeroes LateFee on every Animals row regardless of type, once the user confirms.
	''' </summary>
	Private Sub cmdClearLateFees_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearLateFees.Click
		Dim strSQL As String
		gnRetVal = MsgBox("WARNING... Are you sure you want to clear all late fees?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
		If gnRetVal = MsgBoxResult.Yes Then
			strSQL = "Update Animals Set LateFee = 0 ; "
			gdb.ExecuteNonQuery(strSQL)
			gnRetVal = MsgBox("Deletion Complete", MsgBoxStyle.Information, "Deletion")
		End If
	End Sub

	''' <summary>
	''' Permanently deletes cat rows whose LicenseExp falls in the entered year, so entering 2020
	''' would remove cats whose licence expired at any point in 2020. Any runtime error in the
	''' method jumps to ErrorHandler, which shows only Err.Description.
	''' </summary>
	Private Sub cmdDeleteAllCatsForYearYYYY_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteAllCatsForYearYYYY.Click
		On Error GoTo ErrorHandler

		Dim strSQL As String
		Dim strVal As String

		strVal = InputBox("Enter the license expiration year to delete", "Delete Cats")
		If Trim(strVal) <> "" Then
			gnRetVal = MsgBox("WARNING... Are you sure you want to delete all cats with license expiration year " & strVal & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
			If gnRetVal = MsgBoxResult.Yes Then
				If IsNumeric(strVal) = True Then
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
					' The year text is placed into the SQL as typed, not converted with CLng, and
					' Year() is evaluated by the database on LicenseExp.
					strSQL = "Delete From Animals Where AnimalType = 'CAT' and Year(LicenseExp) = " & strVal & "; "
					gdb.ExecuteNonQuery(strSQL)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					gnRetVal = MsgBox("Deletion Complete", MsgBoxStyle.Information, "Deletion")
				Else
					gnRetVal = MsgBox(strVal & " is not a valid year", MsgBoxStyle.Information, "Deletion")
				End If
			End If
		End If
		' Exit Sub stops the normal path from falling through into the error message below.
		Exit Sub
ErrorHandler:
		MsgBox(Err.Description)
	End Sub

	''' <summary>
	''' The dog counterpart of the cat year delete, with the same empty-input, confirmation and
	''' IsNumeric steps, and the same handler for errors.
	''' </summary>
	Private Sub cmdDeleteAllDogsForYearYYYY_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteAllDogsForYearYYYY.Click
		On Error GoTo ErrorHandler

		Dim strSQL As String
		Dim strVal As String

		strVal = InputBox("Enter the license expiration year to delete", "Delete Dogs")
		If Trim(strVal) <> "" Then
			gnRetVal = MsgBox("WARNING... Are you sure you want to delete all dogs with license expiration year " & strVal & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
			If gnRetVal = MsgBoxResult.Yes Then
				If IsNumeric(strVal) = True Then
					' The wait cursor is set only around the DELETE, which can touch many rows.
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
					strSQL = "Delete From Animals Where AnimalType = 'DOG' and Year(LicenseExp) = " & strVal & "; "
					gdb.ExecuteNonQuery(strSQL)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					gnRetVal = MsgBox("Deletion Complete", MsgBoxStyle.Information, "Deletion")
				Else
					gnRetVal = MsgBox(strVal & " is not a valid year", MsgBoxStyle.Information, "Deletion")
				End If
			End If
		End If
		Exit Sub
ErrorHandler:
		MsgBox(Err.Description)
	End Sub

	''' <summary>
	''' Removes every Animals row whose MarkedForDeletion is 'Y'. The statement has no AnimalType
	''' filter, so cats are removed as well as dogs.
	''' </summary>
	Private Sub cmdDeleteAllMarkedForDeletion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteAllMarkedForDeletion.Click
		Dim strSQL As String
		gnRetVal = MsgBox("WARNING... Are you sure you want to delete all dogs marked for deletion?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
		If gnRetVal = MsgBoxResult.Yes Then
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			strSQL = "Delete From Animals Where MarkedForDeletion = 'Y'; "
			gdb.ExecuteNonQuery(strSQL)
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			gnRetVal = MsgBox("Deletion Complete", MsgBoxStyle.Information, "Deletion")
		End If
	End Sub

	''' <summary>
	''' Adds a sex type row only after the dialog reports SAVED. The new row gets no Tag, so it has
	''' no KEY until one is assigned elsewhere.
	''' </summary>
	Private Sub cmdSexTypesAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSexTypesAdd.Click
		Dim itmX As System.Windows.Forms.ListViewItem

		SexTypeAllocation_Renamed.Mode = "ADD"
		' From here on, errors in the dialog and in building the row are skipped silently rather
		' than raised.
		On Error Resume Next
		Dim x As New frmAddEditSexTypeAllocation()
		x.ShowDialog()
		x.Dispose()
		If SexTypeAllocation_Renamed.Mode = "SAVED" Then
			' Columns are built in a fixed order that the edit handler reads back by index. Index
			' 1 is the animal type, 2 the fee, and 3 to 10 the four split amounts, each followed
			' by its description.
			itmX = New ListViewItem(SexTypeAllocation_Renamed.SexType)
			itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.AnimalType))
			' The amounts are stored as FormatCurrency text, for example $12.50 under a US
			' culture, rather than as numbers.
			itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Fee))
			itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Split1))
			itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.Split1Desc))
			itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Split2))
			itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.Split2Desc))
			itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Split3))
			itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.Split3Desc))
			itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Split4))
			itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.Split4Desc))
			lstSexTypesAndFees.Items.Add(itmX)
		End If
	End Sub

	''' <summary>
	''' Loads the selected row into SexTypeAllocation_Renamed, shows the dialog in EDIT mode, and on
	''' SAVED replaces the row with a rebuilt one that keeps the same KEY.
	''' </summary>
	Private Sub cmdSexTypesEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSexTypesEdit.Click
		Dim itmX As System.Windows.Forms.ListViewItem
		Dim lngData As Integer
		Dim pos1 As String

		If lstSexTypesAndFees.SelectedItems.Count > 0 Then
			itmX = lstSexTypesAndFees.SelectedItems.Item(0)
			' An empty Tag means the row has no ID and gives lngData 0. A Tag such as KEY:12 gives
			' the text to the right of the colon, which CInt turns into 12.
			If Trim(CStr(itmX.Tag)) <> "" Then
				pos1 = modCusFunctions.CharsRightOfValue(CStr(itmX.Tag), ":")
				lngData = CInt(pos1)
			Else
				lngData = 0
			End If
			SexTypeAllocation_Renamed.SexType = itmX.Text
			SexTypeAllocation_Renamed.AnimalType = itmX.SubItems.Item(1).Text
			' CDec parses the currency text back into a number, so $12.50 becomes 12.5. The CDec
			' calls depend on the cells still holding text that FormatCurrency produced.
			SexTypeAllocation_Renamed.Fee = CDec(itmX.SubItems.Item(2).Text)
			SexTypeAllocation_Renamed.Split1 = CDec(itmX.SubItems.Item(3).Text)
			SexTypeAllocation_Renamed.Split1Desc = itmX.SubItems.Item(4).Text
			SexTypeAllocation_Renamed.Split2 = CDec(itmX.SubItems.Item(5).Text)
			SexTypeAllocation_Renamed.Split2Desc = itmX.SubItems.Item(6).Text
			SexTypeAllocation_Renamed.Split3 = CDec(itmX.SubItems.Item(7).Text)
			SexTypeAllocation_Renamed.Split3Desc = itmX.SubItems.Item(8).Text
			SexTypeAllocation_Renamed.Split4 = CDec(itmX.SubItems.Item(9).Text)
			SexTypeAllocation_Renamed.Split4Desc = itmX.SubItems.Item(10).Text

			SexTypeAllocation_Renamed.Mode = "EDIT"
			Dim x As New frmAddEditSexTypeAllocation()
			x.ShowDialog()
			x.Dispose()

			If SexTypeAllocation_Renamed.Mode = "SAVED" Then
				' The edited row is removed and a new one is added, rather than updated in place.
				' The row is therefore appended to Items again instead of keeping its old
				' position.
				itmX.Remove()
				itmX = New ListViewItem(SexTypeAllocation_Renamed.SexType)
				' Only a non-zero ID is written back, so KEY:12 survives the edit, while a row
				' without a tag stays without one.
				If lngData <> 0 Then
					itmX.Tag = "KEY:" & lngData
				End If
				itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.AnimalType))
				itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Fee))
				itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Split1))
				itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.Split1Desc))
				itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Split2))
				itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.Split2Desc))
				itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Split3))
				itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.Split3Desc))
				itmX.SubItems.Add(FormatCurrency(SexTypeAllocation_Renamed.Split4))
				itmX.SubItems.Add(modCusFunctions.NoNullString(SexTypeAllocation_Renamed.Split4Desc))
				lstSexTypesAndFees.Items.Add(itmX)
			End If
		End If
	End Sub

	''' <summary>
	''' Blocks removal while GetNumberOfPetsWithSexType reports any pets using the selected ID, and
	''' offers the pets report instead. With no pets, only the list row is removed; no SQL runs
	''' here.
	''' </summary>
	Private Sub cmdSexTypesRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSexTypesRemove.Click
		Dim itmX As System.Windows.Forms.ListViewItem
		Dim strTag, pos1 As String
		Dim strKey As String
		Dim intPetNum As Integer
		Dim strReportFileName As String

		If lstSexTypesAndFees.SelectedItems.Count > 0 Then
			itmX = lstSexTypesAndFees.SelectedItems.Item(0)
			strTag = CStr(itmX.Tag)
			' The key is the trimmed text right of the colon in Tag, so a row tagged KEY:7 checks
			' pets with sex type 7.
			pos1 = modCusFunctions.CharsRightOfValue(strTag, ":")
			strKey = Trim(pos1)
			intPetNum = GetNumberOfPetsWithSexType(strKey)
			If intPetNum = 0 Then
				gnRetVal = MsgBox("Remove this sex type?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, gcProjectName)
				If gnRetVal = MsgBoxResult.Yes Then
					itmX.Remove()
				End If
			Else
				gnRetVal = MsgBox("There are " & intPetNum & " pet(s) that have this sex type and therefore cannot be deleted.  You must adjust these pets and then remove the sex type.  Would you like to print a report of these pets?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, gcProjectName)
				If gnRetVal = MsgBoxResult.Yes Then
					' The report is only attempted when Pets.rpt exists under gcPathToReports.
					strReportFileName = gcPathToReports & "Pets.rpt"
					If FileExists(strReportFileName) Then
						' The filter is built from the same key, so key 7 produces the selection
						' {Animals.SexID} = 7.
						PetsReport("{Animals.SexID} = " & strKey)
					Else
						gnRetVal = MsgBox("You do not have this report installed,  please contact us to get this report.", MsgBoxStyle.Exclamation, gcProjectName)
					End If
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Passes the literal "Exit" to Save, which defines what saving and exiting involve.
	''' </summary>
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
		Save("Exit")
	End Sub

	''' <summary>
	''' Adds a vet only if no existing row has exactly the same Text. The comparison is a plain
	''' string equality, so names that differ only in case or spacing are both kept.
	''' </summary>
	Private Sub cmdVetAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVetAdd.Click
		Dim itmX As System.Windows.Forms.ListViewItem

		VetTable_Renamed.Mode = "ADD"
		Dim x As New frmAddEditVet()
		x.ShowDialog()
		x.Dispose()
		If VetTable_Renamed.Mode = "SAVED" Then
			For Each itmX In lstVetNameTable.Items
				If itmX.Text = VetTable_Renamed.Name Then
					gnRetVal = MsgBox("This vet already exists", MsgBoxStyle.Information)
					Exit Sub
				End If
			Next itmX
			' Items.Add with a string creates a row with no Tag, so a newly added vet carries no
			' KEY.
			lstVetNameTable.Items.Add(VetTable_Renamed.Name)
		End If
	End Sub

	''' <summary>
	''' The N/A row is excluded from editing. Any other row keeps its KEY through the Remove and
	''' re-add that follows a SAVED result, the same as in the sex type edit.
	''' </summary>
	Private Sub cmdVetEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVetEdit.Click
		Dim itmX As System.Windows.Forms.ListViewItem
		Dim lngData As Integer
		Dim pos1 As String

		If lstVetNameTable.SelectedItems.Count > 0 Then
			If lstVetNameTable.SelectedItems.Item(0).Text <> "N/A" Then
				itmX = lstVetNameTable.SelectedItems.Item(0)
				If Trim(CStr(itmX.Tag)) <> "" Then
					pos1 = modCusFunctions.CharsRightOfValue(CStr(itmX.Tag), ":")
					lngData = CInt(pos1)
				Else
					lngData = 0
				End If
				' Only the name is passed to the dialog. Vet rows hold no subitems here.
				VetTable_Renamed.Name = itmX.Text

				VetTable_Renamed.Mode = "EDIT"
				Dim x As New frmAddEditVet()
				x.ShowDialog()
				x.Dispose()
				If VetTable_Renamed.Mode = "SAVED" Then
					itmX.Remove()
					itmX = New ListViewItem(VetTable_Renamed.Name)
					If lngData <> 0 Then
						itmX.Tag = "KEY:" & lngData
					End If

					lstVetNameTable.Items.Add(itmX)
				End If
			Else
				gnRetVal = MsgBox("N/A cannot be edited", MsgBoxStyle.Exclamation)
			End If
		End If
	End Sub

	''' <summary>
	''' Same guard as the sex type removal, but counted with GetNumberOfPets and reported on VetID.
	''' The N/A row can never be removed.
	''' </summary>
	Private Sub cmdVetRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVetRemove.Click
		Dim itmX As System.Windows.Forms.ListViewItem
		Dim strTag, pos1 As String
		Dim strKey As String
		Dim intPetNum As Integer
		Dim strReportFileName As String

		If lstVetNameTable.SelectedItems.Count > 0 Then
			itmX = lstVetNameTable.SelectedItems.Item(0)
			If itmX.Text <> "N/A" Then
				strTag = CStr(itmX.Tag)
				pos1 = modCusFunctions.CharsRightOfValue(strTag, ":")
				strKey = Trim(pos1)
				' An untagged vet yields an empty key, and the count for that key decides whether
				' removal is allowed.
				intPetNum = GetNumberOfPets(strKey)
				If intPetNum = 0 Then
					gnRetVal = MsgBox("Remove this vet?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, gcProjectName)
					If gnRetVal = MsgBoxResult.Yes Then
						itmX.Remove()
					End If
				Else
					gnRetVal = MsgBox("There are " & intPetNum & " pet(s) that have this vet and therefore cannot be deleted.  You must adjust these pets and then remove the vet.  Would you like to print a report of these pets?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, gcProjectName)
					If gnRetVal = MsgBoxResult.Yes Then
						strReportFileName = gcPathToReports & "Pets.rpt"
						If FileExists(strReportFileName) Then
							PetsReport("{Animals.VetID} = " & strKey)
						Else
							gnRetVal = MsgBox("You do not have this report installed,  please contact us to get this report.", MsgBoxStyle.Exclamation, gcProjectName)
						End If
					End If
				End If
			Else
				gnRetVal = MsgBox("Veterinarian N/A cannot be deleted.", MsgBoxStyle.Information, gcProjectName)
			End If
		End If
	End Sub

	''' <summary>
	''' The three-element array becomes City as the row text, with State and Zip as subitems 1 and
	''' 2, the order the edit handler reads back.
	''' </summary>
	Private Sub cmdZipAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZipAdd.Click
		Dim itmX As System.Windows.Forms.ListViewItem

		ZipTable_Renamed.Mode = "ADD"
		Dim x As New frmAddEditZip()
		x.ShowDialog()
		x.Dispose()
		If ZipTable_Renamed.Mode = "SAVED" Then
			itmX = New ListViewItem(New String(2) {ZipTable_Renamed.City, ZipTable_Renamed.State, ZipTable_Renamed.Zip})
			lstZipCodeTable.Items.Add(itmX)
		End If
	End Sub

	''' <summary>
	''' Reads City, State and Zip from the selected row into ZipTable_Renamed for the dialog, then
	''' on SAVED rebuilds the row with the original KEY, if any, and appends it.
	''' </summary>
	Private Sub cmdZipEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZipEdit.Click
		Dim itmX As System.Windows.Forms.ListViewItem
		Dim lngData As Integer
		Dim pos1 As String

		If lstZipCodeTable.SelectedItems.Count > 0 Then
			itmX = lstZipCodeTable.SelectedItems.Item(0)
			If Trim(CStr(itmX.Tag)) <> "" Then
				pos1 = modCusFunctions.CharsRightOfValue(CStr(itmX.Tag), ":")
				lngData = CInt(pos1)
			Else
				lngData = 0
			End If
			ZipTable_Renamed.City = itmX.Text
			ZipTable_Renamed.State = itmX.SubItems(1).Text
			ZipTable_Renamed.Zip = itmX.SubItems(2).Text
			ZipTable_Renamed.Mode = "EDIT"
			Dim x As New frmAddEditZip()
			x.ShowDialog()
			x.Dispose()
			If ZipTable_Renamed.Mode = "SAVED" Then
				itmX.Remove()
				itmX = New ListViewItem()
				If lngData <> 0 Then
					itmX.Tag = "KEY:" & lngData
				End If
				' Text is set before the subitems are added, so State and Zip land at indexes 1
				' and 2, matching the add handler.
				itmX.Text = ZipTable_Renamed.City
				itmX.SubItems.Add(ZipTable_Renamed.State)
				itmX.SubItems.Add(ZipTable_Renamed.Zip)

				lstZipCodeTable.Items.Add(itmX)
			End If
		End If
	End Sub
End Class
