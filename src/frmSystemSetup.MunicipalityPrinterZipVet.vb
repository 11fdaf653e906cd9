' Loads and saves the system setup form's municipality, printer, zip code, veterinarian and tag
' number settings. On load the form tries to lock the SETUP record; without the lock, Save is
' disabled. It then fills each tab from its table. Each Save function writes one section back. The
' zip and veterinarian lists are synchronised by key: tagged items update their rows, untagged
' items are inserted, and every row whose id was not collected is deleted.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Partial Friend Class frmSystemSetup
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Removing an item only takes it out of the list; the database row is deleted later, when
    ''' SaveZipTable drops every id that no longer appears in the list.
    ''' </summary>
    Private Sub cmdZipRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZipRemove.Click
        Dim li As ListViewItem
        Dim lsKey, lsMessage As String
        Dim lnNumberOfOwners As Integer

        If lstZipCodeTable.SelectedItems.Count > 0 Then
            li = lstZipCodeTable.SelectedItems(0)
            lsKey = li.Tag
            ' Items are tagged "KEY:<CityStateZipID>" by SetupZipCodeTable, so a tag of "KEY:42"
            ' leaves "42" for the owner count and the report.
            lsKey = Trim(CharsRightOfValue(lsKey, ":"))

            lnNumberOfOwners = GetNumberOfOwners(lsKey)
            ' A zip code still referenced by any owner must stay, so that no owner is left
            ' pointing at a missing CityStateZipID.
            If lnNumberOfOwners = 0 Then
                gnRetVal = MsgBox("Remove this zip code?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
                If gnRetVal = MsgBoxResult.Yes Then
                    li.Remove()
                End If
            Else
                gnRetVal = MsgBox("There are " & lnNumberOfOwners & " owner(s) that live in this zip code and therefore cannot be deleted.  You must adjust these owner zip codes and then remove it.  Would you like to print a report of these owners?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, gcProjectName)
                If gnRetVal = MsgBoxResult.Yes Then
                    ' lsMessage holds the report path here; the report runs only when Owners.rpt
                    ' exists in the reports folder.
                    lsMessage = gcPathToReports & "Owners.rpt"
                    If FileExists(lsMessage) = True Then
                        Call OwnersReport(CInt(lsKey))
                    Else
                        gnRetVal = MsgBox("You do not have this report installed,  please contact us to get this report.", MsgBoxStyle.Exclamation, gcProjectName)
                    End If
                End If
            End If
        End If
    End Sub

	' FUNCTIONS

    Private Function GetNumberOfOwners(ByVal Key As String) As Integer
        Dim lsSqlStmt As String

        ' A blank key counts as zero owners. CLng throws on non-numeric text, so only a number is
        ' concatenated into the SQL.
        If Trim(Key) <> "" Then
            lsSqlStmt = "Select count(*) From Owners Where CityStateZipID = " & CLng(Key) & " ;"
            GetNumberOfOwners = gdb.SelectInteger(lsSqlStmt)
        Else
            GetNumberOfOwners = 0
        End If

    End Function

    ''' <summary>
    ''' Counts the animals whose VetID matches the key, by the same blank-key and CLng pattern as
    ''' GetNumberOfOwners.
    ''' </summary>
    Private Function GetNumberOfPets(ByVal Key As String) As Integer
        Dim lsSqlStmt As String

        Key = Trim(Key)
        If Key <> "" Then
            lsSqlStmt = "Select count(*) From Animals Where VetID = " & CLng(Key) & " ;"
            GetNumberOfPets = gdb.SelectInteger(lsSqlStmt)
        Else
            GetNumberOfPets = 0
        End If

    End Function

    ''' <summary>
    ''' Counts the animals whose SexID matches the key; a blank key returns 0 without querying.
    ''' </summary>
    Private Function GetNumberOfPetsWithSexType(ByVal Key As String) As Integer
        Dim lsSqlStmt As String

        If Trim(Key) <> "" Then
            lsSqlStmt = "Select count(*) From Animals Where SexID = " & CLng(Key) & " ;"
            GetNumberOfPetsWithSexType = gdb.SelectInteger(lsSqlStmt)
        Else
            GetNumberOfPetsWithSexType = 0
        End If

    End Function

    'MAIN FORM - PROCESSES

    Private Sub frmSystemSetup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Editing is allowed only while this form holds the lock on SETUP record 1; otherwise the
        ' fields still load but cannot be saved.
        If CheckAndLockRecord("SETUP", 1) = True Then
            RecordEntryAllowed = True
        Else
            cmdSave.Enabled = False
            RecordEntryAllowed = False
        End If

        ' If any Setup step throws, a lock taken above is released before the exception is
        ' rethrown, so a failed load does not leave SETUP locked.
        Try
            SetupMunicipality()
            SetupPrinter()
            SetupZipCodeTable()
            SetupTagNumbers()
            SetupVetTable()
            SetupSexFeesAllocationsTable()
        Catch
            If RecordEntryAllowed = True Then UnlockRecord("SETUP", 1)
            Throw
        End Try

        ' gnSetupErrorGotoTab chooses the tab to open on. It is then reset to 0 so that the next
        ' normal open starts on the first tab.
        SSTab1.SelectedIndex = gnSetupErrorGotoTab
        gnSetupErrorGotoTab = 0

        txtMunicipality.SelectionStart = 0

        chkAutoUpdate.Checked = My.Settings.CheckForUpdates
    End Sub

	' POPULATE FIELDS FROM TABLES

    Sub SetupMunicipality()
        Dim lrRow As System.Data.DataRow
        Dim lsSqlStmt As String

        ' Only the first row returned by SelectRow is read; the text boxes mirror the columns that
        ' SaveMunicipality writes back.
        lsSqlStmt = "Select * From Municipality"
        lrRow = gdb.SelectRow(lsSqlStmt)

        With Me
            .txtMunicipality.Text = NoNullString(lrRow.Item("Municipality"))
            .txtTreasurersName.Text = NoNullString(lrRow.Item("TreasurersName"))
            .txtAddress.Text = NoNullString(lrRow.Item("Address"))
            .txtCity.Text = NoNullString(lrRow.Item("City"))
            .txtState.Text = NoNullString(lrRow.Item("State"))
            .txtZip.Text = NoNullString(lrRow.Item("Zip"))
            .txtCounty.Text = NoNullString(lrRow.Item("County"))
        End With

    End Sub

    Public Function SaveMunicipality() As Boolean
        ' Any error jumps to the label and exits without Return True, so the function returns the
        ' Boolean default, False.
        On Error GoTo ERROR_SAVEMUNICIPALITY
        Dim lrRow As System.Data.DataRow
        Dim lu As DataUpdater


        ' The first row of the Municipality table is overwritten in place from the text boxes,
        ' then written back by Update.
        lu = gdb.SelectUpdateable("Select * From Municipality")
        lrRow = lu.Rows.Item(0)
        With Me
            lrRow.Item("Municipality") = .txtMunicipality.Text
            lrRow.Item("TreasurersName") = .txtTreasurersName.Text
            lrRow.Item("Address") = .txtAddress.Text
            lrRow.Item("City") = .txtCity.Text
            lrRow.Item("State") = .txtState.Text
            lrRow.Item("Zip") = .txtZip.Text
            lrRow.Item("County") = .txtCounty.Text
        End With
        lu.Update()
        lu.Close()

        Return True
ERROR_SAVEMUNICIPALITY:

        Exit Function

    End Function

    Sub SetupPrinter()
        Dim lrRow As System.Data.DataRow
        Dim lsSqlStmt As String

        Dim VBPrinters As System.Drawing.Printing.PrinterSettings.StringCollection
        Dim Printer As String
        Dim lbPrinterFound As Boolean

        lbPrinterFound = False

        ' "Default" is always the first entry, followed by every installed printer in the order
        ' the system reports them.
        Me.cboPrinter.Items.Clear()
        Me.cboPrinter.Items.Add("Default")

        VBPrinters = System.Drawing.Printing.PrinterSettings.InstalledPrinters
        For Each Printer In VBPrinters
            cboPrinter.Items.Add(Printer)
            ' The stored printer is selected only when its trimmed name matches an installed
            ' printer; otherwise the combo falls back to "Default".
            If Trim(ThePrinter_Renamed.Name) = Trim(Printer) Then
                lbPrinterFound = True
            End If

        Next

        If lbPrinterFound = True Then
            cboPrinter.Text = ThePrinter_Renamed.Name
        Else
            cboPrinter.Text = "Default"
        End If

        lsSqlStmt = "Select * From Printer;"
        lrRow = gdb.SelectRow(lsSqlStmt)

        With Me
            .txtNumberOfLicensesToPrint.Text = NoNullString(lrRow.Item("NumberOfLicensesToPrint"))
            ' Flags are stored as "Y"/"N". Any other value, including null, leaves the box
            ' unchecked.
            .chkPrintHeadingOnLicenses.CheckState = IIf(NoNullString(lrRow.Item("PrintHeadingOnLicenses")) = "Y", System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
            .txtCommentForReceipt.Text = NoNullString(lrRow.Item("CommentForEachReceipt"))
            .chkPreviewReports.CheckState = IIf(NoNullString(lrRow.Item("PreviewReports")) = "Y", System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
            .chkPreviewReceipt.CheckState = IIf(NoNullString(lrRow.Item("PreviewReceipt")) = "Y", System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
        End With

    End Sub
    Public Function SavePrinter() As Boolean
        ' As in SaveMunicipality, an error at any step returns False. Nothing after the failing
        ' statement runs, including SavePrinterName.
        On Error GoTo ERROR_SAVEPRINTER

        Dim lrRow As System.Data.DataRow
        Dim lu As DataUpdater

        Dim VBPrinters As System.Drawing.Printing.PrinterSettings.StringCollection
        Dim Printer As String

        lu = gdb.SelectUpdateable("Select * From Printer")
        lrRow = lu.Rows.Item(0)

        With Me
            lrRow.Item("NumberOfLicensesToPrint") = .txtNumberOfLicensesToPrint.Text
            lrRow.Item("PrintHeadingOnLicenses") = IIf(.chkPrintHeadingOnLicenses.CheckState = System.Windows.Forms.CheckState.Checked, "Y", "N")
            lrRow.Item("CommentForEachReceipt") = .txtCommentForReceipt.Text
            lrRow.Item("PreviewReports") = IIf(Me.chkPreviewReports.CheckState = System.Windows.Forms.CheckState.Checked, "Y", "N")
            lrRow.Item("PreviewReceipt") = IIf(Me.chkPreviewReceipt.CheckState = System.Windows.Forms.CheckState.Checked, "Y", "N")

            ' The global preview flags are refreshed together with the table, so the new choices
            ' apply without reloading the settings.
            glPreviewReports = IIf(Me.chkPreviewReports.CheckState = System.Windows.Forms.CheckState.Checked, True, False)
            glPreviewReceipt = IIf(Me.chkPreviewReceipt.CheckState = System.Windows.Forms.CheckState.Checked, True, False)

        End With

        lu.Update()
        lu.Close()
        lu = Nothing

        ' Name takes the trimmed combo text. Driver is set only when that text equals an installed
        ' printer name.
        ThePrinter_Renamed.Name = Trim(Me.cboPrinter.Text)
        VBPrinters = System.Drawing.Printing.PrinterSettings.InstalledPrinters
        For Each Printer In VBPrinters
            If Printer = Me.cboPrinter.Text Then
                ThePrinter_Renamed.Driver = Printer
            End If
        Next
        ' Choosing "Default" stores that word as the name and resolves Driver through
        ' GetDefaultPrinter from the installed printer list.
        If ThePrinter_Renamed.Name = "Default" Then
            ThePrinter_Renamed.Driver = GetDefaultPrinter(System.Drawing.Printing.PrinterSettings.InstalledPrinters)
        End If
        SavePrinterName()

        Return True

ERROR_SAVEPRINTER:

        Exit Function

    End Function
	Sub SetupZipCodeTable()
		Dim lrRow As System.Data.DataRow
		Dim lsSqlStmt As String
		Dim lItem As ListViewItem
		Dim lTable As DataTable
		Dim lsCity As String
		
		lstZipCodeTable.Items.Clear()
		
		lsSqlStmt = "Select * From ZipCodes Order By Zip"
		lTable = gdb.SelectTable(lsSqlStmt)
		
		lstZipCodeTable.Columns.Clear()
		' Column widths are fractions of the list width: a 400-pixel list gives City 232, State 60
		' and Zip 80.
		lstZipCodeTable.Columns.Add("City", CInt(lstZipCodeTable.Width * 0.58), System.Windows.Forms.HorizontalAlignment.Left)
		lstZipCodeTable.Columns.Add("State", CInt(lstZipCodeTable.Width * 0.15), System.Windows.Forms.HorizontalAlignment.Left)
		lstZipCodeTable.Columns.Add("Zip", CInt(lstZipCodeTable.Width * 0.2), System.Windows.Forms.HorizontalAlignment.Left)
		
		For Each lrRow In lTable.Rows
			' DoEvents lets the form repaint while many rows load.
			System.Windows.Forms.Application.DoEvents()
			
			lItem = New ListViewItem(NoNull(lrRow.Item("City"), "").ToString)
			lItem.SubItems.Add(NoNullString(lrRow.Item("State")))
			lItem.SubItems.Add(NoNullString(lrRow.Item("Zip")))
			lstZipCodeTable.Items.Add(lItem)
			
			' The tag carries the row id, which SaveZipTable and cmdZipRemove_Click parse back out
			' after the colon.
			lItem.Tag = "KEY:" & lrRow.Item("CityStateZipID")
		Next 
		
	End Sub
	''' <summary>
	''' Always returns True. Errors from the queries reach the caller, because there is no error
	''' handler here.
	''' </summary>
	Public Function SaveZipTable() As Boolean
		Dim lsStmt As String
		Dim litem As ListViewItem
		Dim lrRow As DataRow
		Dim lu As DataUpdater
		Dim lsKey As String
		Dim lsKeyList As String = String.Empty
		
		If lstZipCodeTable.Items.Count > 0 Then
			
			For Each litem In lstZipCodeTable.Items
				
				lsKey = Trim(CharsRightOfValue(litem.Tag, ":"))
				If lsKey <> "" Then
					' A tagged item whose row no longer exists is neither updated nor inserted,
					' but its key still goes into the keep list.
					lsStmt = "Select count(*) From ZipCodes Z Where Z.CityStateZipID = " & CLng(lsKey) & " ;"
					If 0 < gdb.SelectInteger(lsStmt) Then
						lsStmt = "Update ZipCodes Set City = " & Db.ToSql(litem.Text) & ", State = " & Db.ToSql(litem.SubItems(1).Text) & ", Zip =" & Db.ToSql(litem.SubItems(2).Text) & " Where CityStateZipID = " & CLng(lsKey) & "; "
						gdb.ExecuteNonQuery(lsStmt)
					End If
				Else
					' "Where 1=2" returns no rows, which gives an empty updater with the table's
					' columns for adding one new row keyed on CityStateZipID.
					lu = gdb.SelectUpdateable("Select * From ZipCodes Where 1=2", "CityStateZipID")
					lrRow = lu.NewRow
					lrRow.Item("City") = litem.Text
					lrRow.Item("State") = litem.SubItems(1).Text
					lrRow.Item("Zip") = litem.SubItems(2).Text
					lu.AddRow(lrRow)
					lu.Update()
					' The id that the new row carries after Update is collected, so the following
					' delete keeps the just-inserted record.
					lsKeyList = lsKeyList & lrRow.Item("CityStateZipID") & ", "
					lu.Close()
				End If
				If lsKey <> "" Then
					lsKeyList = lsKeyList & lsKey & ", "
				End If
				
			Next 
			
			' The list ends in ", ". Trim removes the space and Left drops the comma: "3, 7, "
			' becomes "3, 7".
			lsKeyList = Trim(lsKeyList)
			lsKeyList = Microsoft.VisualBasic.Left(lsKeyList, Len(lsKeyList) - 1)
			' Every zip code whose id was not collected above is deleted. This is where list
			' removals reach the database.
			lsStmt = "Delete From ZipCodes Where CityStateZipID not in (" & lsKeyList & ")"
			gdb.ExecuteNonQuery(lsStmt)
		Else
			' An empty list means every zip code was removed, so the whole table is cleared.
			lsStmt = "Delete From ZipCodes"
			gdb.ExecuteNonQuery(lsStmt)
		End If
		
		Return True
	End Function
	Sub SetupVetTable()
        Dim lTable As DataTable
        Dim lrRow As DataRow
        Dim lsSqlStmt As String
        Dim liTem As ListViewItem
		
		lstVetNameTable.Items.Clear()
		
		lsSqlStmt = "Select * From Veterinarians ORDER BY VetName;"
		lTable = gdb.SelectTable(lsSqlStmt)
		
		lstVetNameTable.Columns.Clear()
		' One column fills the list width less 20 pixels.
		lstVetNameTable.Columns.Add("Veterinarian", lstVetNameTable.Width - 20, System.Windows.Forms.HorizontalAlignment.Left)
		
		For Each lrRow In lTable.Rows
			System.Windows.Forms.Application.DoEvents()
			
			liTem = lstVetNameTable.Items.Add(NoNullString(lrRow.Item("VetName")))
			' The tag is the same "KEY:<id>" form as the zip list, read back by SaveVetTable.
			liTem.Tag = "KEY:" & lrRow.Item("VetID")
			
		Next 
		
	End Sub
	Public Function SaveVetTable() As Boolean
        ' An error leaves the function returning False. Statements that ran before the error are
        ' not reversed here.
        On Error GoTo ERROR_SAVEVETTABLE
        Dim lsStmt As String
        Dim litem As ListViewItem
        Dim lrRow As DataRow
        Dim lu As DataUpdater
        Dim lsKey As String
        Dim lsKeyList As String = String.Empty

        If lstVetNameTable.Items.Count > 0 Then

            For Each litem In lstVetNameTable.Items

                lsKey = Trim(CharsRightOfValue(litem.Tag, ":"))
                If lsKey <> "" Then
                    lsStmt = "Select count(*) From Veterinarians V Where V.VetID = " & CLng(lsKey) & " ;"
                    If 0 < gdb.SelectInteger(lsStmt) Then
                        ' Single quotes are doubled for the SQL literal: O'Neil is written as
                        ' 'O''Neil'.
                        lsStmt = "Update Veterinarians Set VetName = '" & Replace(litem.Text, "'", "''") & "' Where VetID = " & CLng(lsKey) & "; "
                        gdb.ExecuteNonQuery(lsStmt)
                    End If
                Else
                    ' New veterinarians are inserted through an empty updater, and the VetID they
                    ' carry after Update is kept out of the final delete.
                    lu = gdb.SelectUpdateable("Select * From Veterinarians Where 1=2", "VetID")
                    lrRow = lu.NewRow
                    lrRow.Item("VetName") = litem.Text
                    lu.AddRow(lrRow)
                    lu.Update()
                    lsKeyList = lsKeyList & lrRow.Item("VetID") & ", "
                    lu.Close()
                End If

                If lsKey <> "" Then
                    lsKeyList = lsKeyList & lsKey & ", "
                End If

            Next

            lsKeyList = Trim(lsKeyList)
            ' The trailing ", " is trimmed as in SaveZipTable, e.g. "5, 9, " becomes "5, 9",
            ' before listing the ids to keep.
            lsKeyList = Microsoft.VisualBasic.Left(lsKeyList, Len(lsKeyList) - 1)
            lsStmt = "Delete From Veterinarians Where VetID not in (" & lsKeyList & ");"
            gdb.ExecuteNonQuery(lsStmt)
        Else
            ' With no items left in the list, every veterinarian row is deleted.
            lsStmt = "Delete From Veterinarians ;"
            gdb.ExecuteNonQuery(lsStmt)
        End If

        Return True
ERROR_SAVEVETTABLE:

        Exit Function

    End Function

    Sub SetupTagNumbers()
        Dim lrRow As System.Data.DataRow
        Dim lsSqlStmt As String

        lsSqlStmt = "Select * From TagNumbers;"
        lrRow = gdb.SelectRow(lsSqlStmt)

        With Me
            .txtStartingDogTagNumber.Text = NoNullString(lrRow.Item("StartingDogTagNumber"))
            .txtStartingCatTagNumber.Text = NoNullString(lrRow.Item("StartingCatTagNumber"))
            ' Only "Y" selects separate tag numbers per pet type; any other value, including null,
            ' selects the shared numbering option.
            If NoNullString(lrRow.Item("EachPetHasOwnTag")) = "Y" Then
                .optEachTypeofPetHasitsOwnTagNumbers.Checked = True
                .optAllPetsUsetheSameTagNumbers.Checked = False
            Else
                .optEachTypeofPetHasitsOwnTagNumbers.Checked = False
                .optAllPetsUsetheSameTagNumbers.Checked = True
            End If

            ' The late fee date and amount boxes are enabled only when UseAutoLateFee is "Y".
            If NoNullString(lrRow.Item("UseAutoLateFee")) = "Y" Then
                .chkApplyLateFee.CheckState = System.Windows.Forms.CheckState.Checked
                .txtFromMonth.Enabled = True
                .txtFromDay.Enabled = True
                .txtToMonth.Enabled = True
                .txtToDay.Enabled = True
                .txtLateFee.Enabled = True
            Else
                .chkApplyLateFee.CheckState = System.Windows.Forms.CheckState.Unchecked
                .txtFromMonth.Enabled = False
                .txtFromDay.Enabled = False
                .txtToMonth.Enabled = False
                .txtToDay.Enabled = False
                .txtLateFee.Enabled = False
            End If

            ' The date fields are filled even when disabled, so the stored values remain visible
            ' and intact.
            .txtFromMonth.Text = NoNullString(lrRow.Item("FromMonth"))
            .txtFromDay.Text = NoNullString(lrRow.Item("FromDay"))
            .txtToMonth.Text = NoNullString(lrRow.Item("ToMonth"))
            .txtToDay.Text = NoNullString(lrRow.Item("ToDay"))
            ' A null late fee becomes zero and is shown with two decimals in the current culture's
            ' currency format.
            .txtLateFee.Text = FormatCurrency(NoNullDecimal(lrRow.Item("LateFee")), 2)

        End With

    End Sub

End Class
