Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports PetLicensing.Db
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Edits one animal license record. The caller passes a DataRow holding joined owner and animal
''' columns and an Animal object whose Mode, VIEW or ADD, decides whether the form shows an existing
''' record or starts a blank one. Load fills the vet and sex-type lists and, in VIEW mode, tries to
''' lock the record, copies the row into the controls, and releases the lock on close if it was
''' taken. Owners are chosen through frmOwnerList or created through frmOwner, and the selected sex
''' type sets the license fee from SexTypesFeesAllocations. A full save sets a Locked flag on the
''' TagNumbers row, then runs frmNewTagNumber, SavePet, the tag counter update and license printing
''' in that order; Save Only writes just the Animals row.
''' </summary>
Friend Class frmPet
    Inherits System.Windows.Forms.Form

    '   I made this form so mainly view animals do the rest work
    Dim _source As DataRow
    ''' <summary>
    ''' Shared with the caller: its Mode picks VIEW or ADD behaviour, and cmdDelete sets it to
    ''' DELETED.
    ''' </summary>
    Dim _animal As Animal
    ''' <summary>
    ''' Passed to frmOwnerList; its Mode and OwnerID are read back after that dialog closes.
    ''' </summary>
    Dim _owner As New Owner
    ''' <summary>
    ''' True only when Load took the record lock, so Closed knows whether to release it.
    ''' </summary>
    Dim RecordEntryAllowed As Boolean
    ''' <summary>
    ''' Gate for the sex-type change handler; Load clears it while restoring a stored selection so
    ''' the fee is not recalculated.
    ''' </summary>
    Dim AllowOptionButtonClick As Boolean
	''' <summary>
	''' Lets the Activated handler set the first focus only once.
	''' </summary>
	Dim frmPetActivated As Boolean = True
	
	''' <summary>
	''' Load reads _animal.Mode in every case and reads _source only in VIEW mode.
	''' </summary>
	Public Sub New(ByVal Source As DataRow, ByVal Animal As Animal)
		MyBase.New()
		_source = Source
		_animal = Animal
		InitializeComponent()
	End Sub
	
	''' <summary>
	''' Runs on every sex-type selection, including the first one made by LoadPetSexTypeList. When
	''' the fee lookup finds no row, all action buttons are disabled so nothing can be saved without
	''' a fee.
	''' </summary>
	Private Sub cboPetSexType_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPetSexType.SelectedIndexChanged
		On Error GoTo ErrHandler
		If AllowOptionButtonClick Then
            If Not CalcLicenseFee() Then
                LockAllButtons()
            End If
		End If
		
		Exit Sub
ErrHandler: 
		MsgBox(Err.Description)
	End Sub
	
	
	
	Private Sub cmdAddNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddNew.Click
        Try
            Dim tOwner As New Owner()
            tOwner.Mode = "ADD"
            Dim fOwner As New frmOwner(tOwner)
            fOwner.ShowDialog()
            fOwner.Dispose()
            ' frmOwner leaves Mode at SAVED only when the new owner was stored; any other value
            ' leaves this form unchanged.
            If tOwner.Mode = "SAVED" Then
                With Me
                    ' City, state and zip live on the ZipCodes row linked by CityStateZipID, so
                    ' the owner is reloaded with that join.
                    Dim strSQL As String = "Select * From Owners O, ZipCodes Z Where O.CityStateZipID = Z.CityStateZipID and O.OwnerID = " & tOwner.OwnerID
                    ' Replaces _source with the owner row; later code takes the animal ID from
                    ' txtAnimalID, not from _source.
                    _source = gdb.SelectTable(strSQL).Rows(0)
                    .txtLastName.Text = _source("LastName").ToString()
                    .lblFirstName.Text = _source("FirstName").ToString()
                    .lblAddress.Text = _source("Address").ToString()
                    .lblCity.Text = _source("City").ToString()
                    .lblState.Text = _source("State").ToString()
                    .lblZip.Text = _source("Zip").ToString()
                    .lblPhone.Text = _source("Phone").ToString()
                    .txtOwnerID.Text = tOwner.OwnerID
                    Me.txtPetName.Focus()
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
	End Sub
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
	
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo ErrHandler
        gnRetVal = MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, gcProjectName)
        If gnRetVal = MsgBoxResult.Yes Then
            ' Deletes by the ID shown on the form; ADD mode disables this button, so the field
            ' holds a stored ID.
            Dim strSQL As String = "Delete From Animals Where AnimalID = " & txtAnimalID.Text
            gdb.ExecuteNonQuery(strSQL)
            ' Marks the caller's Animal object as deleted before the form closes.
            _animal.Mode = "DELETED"
            Me.Close()
        End If
        Exit Sub
ErrHandler:
        MsgBox(Err.Description)
    End Sub
	
    Private Sub cmdNewVet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewVet.Click
        On Error GoTo ErrHandler
        
        ' VetTable_Renamed carries the request and result between this form and frmAddEditVet
        ' through its Mode and Name.
        VetTable_Renamed.Mode = "ADD"
        Dim fVet As New frmAddEditVet()
        fVet.ShowDialog()
        fVet.Dispose()

        If VetTable_Renamed.Mode = "SAVED" Then
            ' A name already present is reported and not inserted again.
            If Not VetExists(VetTable_Renamed.Name) Then
                ' The always-false filter 1=2 returns no rows, only the Veterinarians schema, so a
                ' new row can be appended and written with VetID as the key.
                Dim tdu As DataUpdater = gdb.SelectUpdateable("Select * From Veterinarians Where 1=2", "VetID")
                Dim NewVetID As Integer
                Dim NewVetRow As DataRow = tdu.NewRow()
                NewVetRow("VetName") = VetTable_Renamed.Name
                tdu.AddRow(NewVetRow)
                tdu.Update()
                ' The VetID is read from the row after Update and kept as the list item's data,
                ' which SavePet later writes as the animal's VetID.
                NewVetID = NewVetRow("VetID")
                tdu.Close()
                cboVet.Items.Add(New VB6.ListBoxItem(VetTable_Renamed.Name, NewVetID))
                cboVet.Text = VetTable_Renamed.Name
            Else
                gnRetVal = MsgBox("This vet already exists", MsgBoxStyle.Information)
            End If
        End If
        Exit Sub
ErrHandler:
        MsgBox(Err.Description)
    End Sub
	
	Private Sub cmdOwnerSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOwnerSearch.Click
		On Error GoTo ErrHandler
		GetOwnerList()
		
		Exit Sub
ErrHandler: 
		MsgBox(Err.Description)
	End Sub
	
	Private Sub cmdReprint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReprint.Click
		On Error GoTo ErrHandler
		' Reprint asks for one copy; in preview mode the count is not used.
		PrintLicense(CInt(txtAnimalID.Text), 1)
		
		Exit Sub
ErrHandler: 
		MsgBox(Err.Description)
	End Sub
	
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        On Error GoTo ErrHandler
        If FieldsAreValid() Then
            ' The Locked flag on TagNumbers keeps users from issuing tags at the same time. Every
            ' path after LockTagTable ends in UnLockTagTable, including the error handler.
            If Not TagTableInUse() Then
                LockTagTable()
                ' Any sex type whose text contains MULT, in any letter case, sets the global
                ' glMultDog before the tag dialog opens.
                If InStr(UCase(cboPetSexType.Text), "MULT") <> 0 Then
                    glMultDog = True
                Else
                    glMultDog = False
                End If
                Dim frmTagNumber As New frmNewTagNumber(Me)
                frmTagNumber.ShowDialog()
                frmTagNumber.Dispose()
                ' A tag of -1 means no tag was chosen; nothing is saved and the lock is released.
                If NewTagNum_Renamed.TagNumber <> "-1" Then
                    lblTagNum.Text = NewTagNum_Renamed.TagNumber
                    lblLicenseDate.Text = NewTagNum_Renamed.LicenseDate
                    txtLateFee.Text = NewTagNum_Renamed.LateFee
                    ' The total is the looked-up fee plus the late fee from the dialog, for
                    ' example 10.00 + 5.00 = 15.00.
                    lblTotalPaid.Text = CSng(lblLicenseFee.Text) + CSng(txtLateFee.Text)
                    ' Expiry is December 31 of the license year unless the license is dated
                    ' November 20 or later; then it is December 31 of the next year. A license
                    ' dated November 19 of year Y expires 12/31/Y, and one dated November 25
                    ' expires 12/31/Y+1.
                    If VB.DateAndTime.Month(NewTagNum_Renamed.LicenseDate) < 11 Then
                        lblLicenseExpDate.Text = "12/31/" & VB.DateAndTime.Year(NewTagNum_Renamed.LicenseDate)
                    ElseIf VB.Month(NewTagNum_Renamed.LicenseDate) = 11 Then
                        If VB.DateAndTime.Day(NewTagNum_Renamed.LicenseDate) < 20 Then
                            lblLicenseExpDate.Text = "12/31/" & VB.Year(NewTagNum_Renamed.LicenseDate)
                        Else
                            lblLicenseExpDate.Text = "12/31/" & VB.Year(NewTagNum_Renamed.LicenseDate) + 1
                        End If
                    ElseIf VB.Month(NewTagNum_Renamed.LicenseDate) > 11 Then
                        lblLicenseExpDate.Text = "12/31/" & VB.Year(NewTagNum_Renamed.LicenseDate) + 1
                    End If
                    ' When SavePet returns False, such as on a bad vaccination date, the form
                    ' stays open with the lock released so the user can correct and retry.
                    If SavePet() Then
                        ' The counter advances only while the saved tag still equals the stored
                        ' starting number; any other tag leaves the sequence alone.
                        If Not TagNumberWasChanged(NewTagNum_Renamed.TagNumber) Then
                            IncrementTagNumber()
                        End If
                        ' Printing follows SavePet so that txtAnimalID holds the key, which
                        ' SavePet has just filled in for a new record.
                        PrintLicense(CInt(txtAnimalID.Text), NewTagNum_Renamed.CopiesToPrint)
                        UnLockTagTable()
                        Me.Close()
                    Else
                        UnLockTagTable()
                    End If
                Else
                    UnLockTagTable()
                End If
            Else
                gnRetVal = MsgBox("Someone else is trying to license a pet, please wait a moment and try again.", MsgBoxStyle.Information, gcProjectName)
            End If
        End If
        Exit Sub
ErrHandler:
        MsgBox(Err.Description)
        UnLockTagTable()
    End Sub
	
    ''' <summary>
    ''' Writes the current fields with no tag dialog, lock or printing. ADD mode disables this
    ''' button, so here SavePet normally updates an existing row.
    ''' </summary>
    Private Sub cmdSaveOnly_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveOnly.Click
        On Error GoTo ErrHandler
        If FieldsAreValid() Then
            If SavePet() Then
                Me.Close()
            End If
        Else
            MsgBox("Fields not valid")
        End If

        Exit Sub
ErrHandler:
        MsgBox(Err.Description)
    End Sub
	
    Private Sub frmPet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Set before the lists load, so the first sex type chosen by LoadPetSexTypeList computes
        ' the fee shown in ADD mode.
        AllowOptionButtonClick = True
        RecordEntryAllowed = False

        Dim Ok As Boolean = True
        Ok = LoadVetList()
        ' LoadVetList always returns True, so Ok turns False only when no sex types exist for
        ' gcAnimalType; the form then closes.
        Ok = Ok And LoadPetSexTypeList()

        If Ok Then
            If _animal.Mode = "VIEW" Then
                ' If the lock is not obtained, the record is shown read-only: save, save-only and
                ' delete are disabled, and Closed skips the unlock.
                If CheckAndLockRecord("ANIMAL", _source("AnimalID")) Then
                    RecordEntryAllowed = True
                Else
                    cmdSave.Enabled = False
                    cmdSaveOnly.Enabled = False
                    cmdDelete.Enabled = False
                End If
                Dim MatchOb As Short
                With Me
                    .txtLastName.Text = _source("LastName").ToString()
                    .lblFirstName.Text = _source("FirstName").ToString()
                    .lblAddress.Text = _source("Address").ToString()
                    .lblCity.Text = _source("City").ToString()
                    .lblState.Text = _source("State").ToString()
                    .lblZip.Text = _source("Zip").ToString()
                    ' Only here is the phone shown as (###) ###-####; owners picked later show
                    ' Phone as stored.
                    .lblPhone.Text = VB6.Format(_source("Phone"), "(###) ###-####")

                    ' The qualified names O.OwnerID and A.VetID must exist as columns in the row
                    ' the caller passes.
                    .txtOwnerID.Text = _source("O.OwnerID").ToString()
                    .txtAnimalID.Text = _source("AnimalID").ToString()
                    .txtPetName.Text = _source("Name").ToString()
                    .txtPetColor.Text = _source("Color").ToString()
                    .txtBreed.Text = _source("Breed").ToString()
                    .txtMicroChipNumber.Text = _source("MicroChipNumber").ToString()
                    MatchOb = FindMatch(CInt(_source("SexID")), cboPetSexType)
                    ' We dont want this sub firing, because it recalcs the totals wrongly.
                    AllowOptionButtonClick = False
                    .cboPetSexType.SelectedIndex = MatchOb
                    AllowOptionButtonClick = True
                    .lblTagNum.Text = _source("TagNum").ToString()
                    If _source("LicenseDate") IsNot System.DBNull.Value Then
                        .lblLicenseDate.Text = VB6.Format(CStr(_source("LicenseDate")), "mm/dd/yyyy")
                    End If

                    If _source("LicenseExp") IsNot System.DBNull.Value Then
                        .lblLicenseExpDate.Text = VB6.Format(CStr(_source("LicenseExp")), "mm/dd/yyyy")
                    End If

                    .txtCheckNum.Text = _source("CheckNum").ToString()
                    ' The stored amounts overwrite the fee CalcLicenseFee showed when the list
                    ' first loaded, so a viewed record keeps what was charged.
                    .lblLicenseFee.Text = NoNullDecimal(_source("LicenseFee"))
                    .txtLateFee.Text = NoNullDecimal(_source("LateFee"))
                    .lblTotalPaid.Text = NoNullDecimal(_source("TotalPaid"))

                    MatchOb = FindMatch(CInt(_source("A.VetID")), cboVet)
                    .cboVet.SelectedIndex = MatchOb
                    If _source("RabiesVaccination") IsNot System.DBNull.Value Then
                        ' The vaccination date is split into month, day and year boxes, which
                        ' SavePet joins again as month/day/year.
                        .txtRabiesVaccinationDateMonth.Text = VB.DateAndTime.DatePart(VB.DateInterval.Month, CDate(_source("RabiesVaccination")))
                        .txtRabiesVaccinationDateDay.Text = VB.DateAndTime.DatePart(VB.DateInterval.Day, CDate(_source("RabiesVaccination")))
                        .txtRabiesVaccinationDateYear.Text = VB.DateAndTime.DatePart(VB.DateInterval.Year, CDate(_source("RabiesVaccination")))
                    End If

                    If _source("RabiesVaccinationExp") IsNot System.DBNull.Value Then
                        .txtRabiesVaccinationExpirationDateMonth.Text = (VB.DateAndTime.DatePart(VB.DateInterval.Month, CDate(_source("RabiesVaccinationExp"))))
                        .txtRabiesVaccinationExpirationDateDay.Text = VB.DateAndTime.DatePart(VB.DateInterval.Day, CDate(_source("RabiesVaccinationExp")))
                        .txtRabiesVaccinationExpirationDateYear.Text = VB.DateAndTime.DatePart(VB.DateInterval.Year, CDate(_source("RabiesVaccinationExp")))
                    End If

                    .txtVaccineManufacturer.Text = NoNullString(_source("VaccineManufacturer"))
                    .txtVaccineSerialNum.Text = NoNullString(_source("VaccineSerialNum"))
                    .txtComment.Text = NoNullString(_source("Comment"))
                    ' Only the value Y checks the box; SavePet writes back Y or N.
                    .chkMarkedForDeletion.CheckState = IIf(_source("MarkedForDeletion") = "Y", System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
                End With
                SetTabOrder("VIEW")
            ElseIf _animal.Mode = "ADD" Then
                'Disable View fields
                cmdDelete.Enabled = False
                cmdReprint.Enabled = False
                cmdSaveOnly.Enabled = False
                SetTabOrder("ADD")
            Else
                ' Any other Mode shows this message and leaves the form open with default values.
                MsgBox("Error: Form Pet open")
            End If
            ' In both modes all three amounts are reformatted as currency with two decimals.
            lblLicenseFee.Text = FormatCurrency(lblLicenseFee.Text, 2)
            txtLateFee.Text = FormatCurrency(txtLateFee.Text, 2)
            lblTotalPaid.Text = FormatCurrency(lblTotalPaid.Text, 2)
            SetAnimalPicture(gcAnimalType)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Releases the lock only if Load obtained it; txtAnimalID still holds the ID that was locked.
    ''' </summary>
    Private Sub frmPet_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        If RecordEntryAllowed Then
            UnlockRecord("ANIMAL", CInt(txtAnimalID.Text()))
        End If
    End Sub

    ''' <summary>
    ''' Fills the vet combo with VetName as text and VetID as item data, in name order, and always
    ''' returns True. Setting the text to N/A leaves SelectedItem empty unless a vet has exactly
    ''' that name, and SavePet saves an empty selection as VetID 0.
    ''' </summary>
    Function LoadVetList() As Boolean
        LoadVetList = True
        Dim VetTable As DataTable, row As DataRow
        Dim SqlString As String = "Select * From Veterinarians Order By VetName;"
        VetTable = gdb.SelectTable(SqlString)
        cboVet.Items.Clear()
        For Each row In VetTable.Rows
            cboVet.Items.Add(New VB6.ListBoxItem(row("VetName"), row("VetID")))
        Next row

        cboVet.Text = "N/A"
    End Function

    ''' <summary>
    ''' Lists the sex types for gcAnimalType with SexID as item data. With none, it disables every
    ''' action button, warns the user and returns False so Load closes the form. Otherwise it
    ''' selects the first item, which fires the change handler and computes the fee.
    ''' </summary>
    Function LoadPetSexTypeList() As Boolean
        LoadPetSexTypeList = True
        Dim PetSexTypeTable As DataTable, row As DataRow
        Dim SqlString As String = "Select * From SexTypesFeesAllocations Where AnimalType = " & ToSql(gcAnimalType) & " Order By AnimalType, SexType;"
        PetSexTypeTable = gdb.SelectTable(SqlString)
        cboPetSexType.Items.Clear()

        If PetSexTypeTable.Rows.Count = 0 Then
            LoadPetSexTypeList = False
            LockAllButtons()
            gnRetVal = MsgBox("You cannot add a dog/cat until you have setup at least one sex type for it.", MsgBoxStyle.Information, gcProjectName)
        Else
            For Each row In PetSexTypeTable.Rows
                cboPetSexType.Items.Add(New VB6.ListBoxItem(row("SexType"), row("SexID")))
            Next row
        End If

        If cboPetSexType.Items.Count > 0 Then
            cboPetSexType.SelectedIndex = 0
        End If
    End Function

    Private Sub txtLastName_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtLastName.KeyDown
        On Error GoTo ErrHandler
        ' Enter in the last-name box runs the same owner search as the search button.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then GetOwnerList()
        Exit Sub
ErrHandler:
        MsgBox(Err.Description)
    End Sub

    Private Sub txtLateFee_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLateFee.Leave
        On Error GoTo ErrHandler

        ' Reformats the late fee and recomputes the total as fee plus late fee; text that cannot
        ' convert raises an error shown as a message.
        txtLateFee.Text = FormatCurrency(txtLateFee.Text, 2)
        lblTotalPaid.Text = FormatCurrency(CDec(lblLicenseFee.Text) + CDec(txtLateFee.Text), 2)

        Exit Sub
ErrHandler:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Recomputes the total from the shown license fee and late fee, as txtLateFee_Leave does.
    ''' </summary>
    Private Sub txtLicenseFee_LostFocus()
        On Error GoTo ErrHandler
        lblTotalPaid.Text = FormatCurrency(CDec(lblLicenseFee.Text) + CDec(txtLateFee.Text), 2)
        Exit Sub
ErrHandler:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Looks up the fee by the trimmed sex-type text and the current animal type. With no match it
    ''' warns and returns False, leaving the shown amounts unchanged. Otherwise it shows the fee and
    ''' the total, fee plus the current late fee, for example 12.50 + 0.00 = 12.50.
    ''' </summary>
    Function CalcLicenseFee() As Boolean
        Dim SqlString As String
        Dim TempRow As DataRow
        Dim Fee As Decimal

        CalcLicenseFee = True
        SqlString = "Select Fee From SexTypesFeesAllocations S Where S.SexType = " & ToSql(Trim(cboPetSexType.Text)) & " and S.AnimalType = " & ToSql(gcAnimalType)
        TempRow = gdb.SelectRow(SqlString)
        If TempRow Is Nothing Then
            gnRetVal = MsgBox("Fee information does not exist for this dog/cat.  Please check system setup.", MsgBoxStyle.Information, gcProjectName)
            CalcLicenseFee = False
        Else
            Fee = TempRow("Fee")
            lblLicenseFee.Text = FormatCurrency(Fee, 2)
            lblTotalPaid.Text = FormatCurrency(Fee + CDec(txtLateFee.Text), 2)
        End If
    End Function

    ''' <summary>
    ''' Advances the stored tag counter after a licensed save. When EachPetHasOwnTag is Y, dogs and
    ''' cats have separate counters; otherwise both share StartingDogTagNumber. TagNumberWasChanged
    ''' picks its column by the same rule, so the two must stay in step.
    ''' </summary>
    Sub IncrementTagNumber()
        Dim SqlString As String
        Dim TempRow As DataRow

        SqlString = "Select * From TagNumbers;"
        TempRow = gdb.SelectRow(SqlString)
        If TempRow("EachPetHasOwnTag") = "Y" Then
            Select Case gcAnimalType
                Case "DOG"
                    SqlString = "Update TagNumbers Set StartingDogTagNumber = StartingDogTagNumber + 1;"
                Case "CAT"
                    SqlString = "Update TagNumbers Set StartingCatTagNumber = StartingCatTagNumber + 1;"
            End Select
        Else
            SqlString = "Update TagNumbers Set StartingDogTagNumber = StartingDogTagNumber + 1;"
        End If
        gdb.ExecuteNonQuery(SqlString)
    End Sub

    Function SavePet() As Boolean

        Dim tblAnimalRow As DataRow = Nothing
        Dim tduAnimal As DataUpdater = Nothing

        SavePet = True

        ' VIEW rewrites the existing row found by AnimalID; ADD appends a new row to the empty
        ' result of the always-false filter.
        If _animal.Mode = "VIEW" Then
            tduAnimal = gdb.SelectUpdateable("Select * From Animals Where AnimalID = " & txtAnimalID.Text, "AnimalID")
            tblAnimalRow = tduAnimal.Rows(0)

        ElseIf _animal.Mode = "ADD" Then

            tduAnimal = gdb.SelectUpdateable("Select * From Animals where 1=2", "AnimalID")
            tblAnimalRow = tduAnimal.NewRow()
            tduAnimal.AddRow(tblAnimalRow)

        End If

        'here is the data
        tblAnimalRow("OwnerID") = CInt(Trim(txtOwnerID.Text))
        tblAnimalRow("AnimalType") = gcAnimalType
        tblAnimalRow("Name") = Trim(txtPetName.Text)
        tblAnimalRow("Color") = Trim(txtPetColor.Text)
        tblAnimalRow("Breed") = Trim(txtBreed.Text)
        tblAnimalRow("MicroChipNumber") = Trim(txtMicroChipNumber.Text)
        ' A selection is present here because FieldsAreValid requires one before either save
        ' button calls this.
        tblAnimalRow("SexID") = CType(Me.cboPetSexType.SelectedItem, VB6.ListBoxItem).ItemData
        tblAnimalRow("TagNum") = Trim(lblTagNum.Text)
        ' The dates come from labels filled either by cmdSave or from the stored row. CDate raises
        ' an error on an empty label, and the calling button's handler reports it.
        tblAnimalRow("LicenseDate") = CDate(Trim(lblLicenseDate.Text))
        tblAnimalRow("LicenseExp") = CDate(Trim(lblLicenseExpDate.Text))
        tblAnimalRow("CheckNum") = Trim(txtCheckNum.Text)
        tblAnimalRow("LicenseFee") = CDec(Trim(lblLicenseFee.Text))
        tblAnimalRow("LateFee") = CDec(Trim(txtLateFee.Text))
        tblAnimalRow("TotalPaid") = CDec(Trim(lblTotalPaid.Text))

        ' When no vet is selected, the record is saved with VetID 0.
        If cboVet.SelectedItem Is Nothing Then
            tblAnimalRow("VetID") = 0
        Else
            tblAnimalRow("VetID") = CType(cboVet.SelectedItem, VB6.ListBoxItem).ItemData
        End If

        ' A date is stored only when all three parts are filled; they are joined as M/D/Y and read
        ' by CDate under the current culture. If any part is blank, null is stored.
        If VB.Len(Trim(txtRabiesVaccinationDateDay.Text)) <> 0 And VB.Len(Trim(txtRabiesVaccinationDateMonth.Text)) <> 0 And VB.Len(Trim(txtRabiesVaccinationDateYear.Text)) <> 0 Then
            Try
                tblAnimalRow("RabiesVaccination") = CDate(txtRabiesVaccinationDateMonth.Text & "/" & txtRabiesVaccinationDateDay.Text & "/" & txtRabiesVaccinationDateYear.Text)
            Catch ex As Exception
                MsgBox("Invalid Rabies Vaccination Date")
                txtRabiesVaccinationDateMonth.Focus()
                ' Returns before Update, so nothing is written, and focus goes back to the date
                ' that failed.
                Return False
            End Try
        Else
            tblAnimalRow("RabiesVaccination") = DBNull.Value
        End If

        If VB.Len(Trim(txtRabiesVaccinationExpirationDateDay.Text)) <> 0 And VB.Len(Trim(txtRabiesVaccinationExpirationDateMonth.Text)) <> 0 And VB.Len(Trim(txtRabiesVaccinationExpirationDateYear.Text)) <> 0 Then
            Try
                tblAnimalRow("RabiesVaccinationExp") = CDate(txtRabiesVaccinationExpirationDateMonth.Text & "/" & txtRabiesVaccinationExpirationDateDay.Text & "/" & txtRabiesVaccinationExpirationDateYear.Text)
            Catch ex As Exception
                MsgBox("Invalid Rabies Vaccination Expiration Date")
                txtRabiesVaccinationExpirationDateMonth.Focus()
                Return False
            End Try
        Else
            tblAnimalRow("RabiesVaccinationExp") = DBNull.Value
        End If

        tblAnimalRow("VaccineManufacturer") = Trim(txtVaccineManufacturer.Text)
        tblAnimalRow("VaccineSerialNum") = Trim(txtVaccineSerialNum.Text)
        tblAnimalRow("Comment") = Trim(txtComment.Text)
        tblAnimalRow("MarkedForDeletion") = IIf(chkMarkedForDeletion.CheckState = System.Windows.Forms.CheckState.Checked, "Y", "N")
        ' EditMode is reset to N on every save.
        tblAnimalRow("EditMode") = "N"

        ' Save
        tduAnimal.Update()

        ' For a new row this is the key produced by Update; cmdSave prints the license by this ID.
        txtAnimalID.Text = tblAnimalRow("AnimalID")

        'close the updateable
        tduAnimal.Close()

    End Function


    ''' <summary>
    ''' Builds the License report filtered to one AnimalID. With glPreviewReceipt set, it opens a
    ''' single preview whatever Copies is. Otherwise it prints directly Copies times, so the default
    ''' of 0 prints nothing.
    ''' </summary>
    Sub PrintLicense(ByVal AnimalID As Integer, Optional ByVal Copies As Short = 0)

        Dim rptLicense As ReportDocument = CreateReport("License.rpt")
        rptLicense.RecordSelectionFormula = "{Animals.AnimalID} = " & AnimalID
        SetReportDatabase(rptLicense)
        If glPreviewReceipt Then
            PrintPreview(rptLicense)
        Else
            Dim i As Short
            For i = 1 To Copies
                PrintDirect(rptLicense)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Any other animal type leaves both pictures as the designer set them.
    ''' </summary>
    Sub SetAnimalPicture(ByVal AnimalType As String)
        Select Case AnimalType
            Case "DOG"
                Picture1.Visible = True
                Picture2.Visible = False
            Case "CAT"
                Picture1.Visible = False
                Picture2.Visible = True
        End Select
    End Sub


    ''' <summary>
    ''' Reads the TagNumbers row; only Locked = Y counts as in use.
    ''' </summary>
    Function TagTableInUse() As Boolean
        Dim SqlString As String
        Dim TempRow As DataRow

        SqlString = "Select * From TagNumbers"
        TempRow = gdb.SelectRow(SqlString)

        If TempRow("Locked") = "Y" Then
            TagTableInUse = True
        Else
            TagTableInUse = False
        End If
    End Function

    ''' <summary>
    ''' Sets Locked to Y on every TagNumbers row; cmdSave pairs it with UnLockTagTable around the
    ''' tag dialog and the save.
    ''' </summary>
    Sub LockTagTable()

        Dim SqlString As String

        SqlString = "Update TagNumbers Set Locked = 'Y'"
        gdb.ExecuteNonQuery(SqlString)

    End Sub

    ''' <summary>
    ''' Clears the flag that TagTableInUse checks, so the next user can issue a tag.
    ''' </summary>
    Sub UnLockTagTable()
        Dim SqlString As String

        SqlString = "Update TagNumbers Set Locked = 'N'"
        gdb.ExecuteNonQuery(SqlString)

    End Sub

    ''' <summary>
    ''' Requires an owner ID and a selected sex type; when the owner is missing, focus moves to the
    ''' last-name box to start a search.
    ''' </summary>
    Function FieldsAreValid() As Boolean
        FieldsAreValid = False
        If Trim(txtOwnerID.Text) <> "" Then
            If cboPetSexType.SelectedIndex > -1 Then
                FieldsAreValid = True
            Else
                gnRetVal = MsgBox("Please select a sex type", MsgBoxStyle.Exclamation, gcProjectName)
            End If
        Else
            gnRetVal = MsgBox("Please choose an owner", MsgBoxStyle.Exclamation, gcProjectName)
            txtLastName.Focus()
        End If
    End Function

    ''' <summary>
    ''' Called when the fee or sex-type setup is missing; the owner search and new-vet buttons stay
    ''' enabled.
    ''' </summary>
    Sub LockAllButtons()
        With Me
            .cmdAddNew.Enabled = False
            .cmdDelete.Enabled = False
            .cmdReprint.Enabled = False
            .cmdSave.Enabled = False
            .cmdSaveOnly.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' VIEW keeps the designer tab order; ADD moves Frame4, Frame5 and Frame3 to tab positions 5, 6
    ''' and 7.
    ''' </summary>
    Sub SetTabOrder(ByVal AddOrView As String)

        Select Case AddOrView
            Case "VIEW"
            Case "ADD"

                Me.Frame4.TabIndex = 5
                Me.Frame5.TabIndex = 6
                Me.Frame3.TabIndex = 7

            Case Else
                MsgBox("Tab order error")

        End Select

    End Sub

    Private Sub GetOwnerList()
        ' Doubling single quotes keeps a name with an apostrophe inside the SQL literal; an empty
        ' box matches every owner.
        Dim LastNameFilter As String = Replace(Trim(txtLastName.Text), "'", "''")

        Dim SqlString As String = "Select * From Owners O Where O.LastName Like '" & LastNameFilter & "%' Order By O.LastName, O.FirstName;"
        Dim OwnerTable As DataTable = gdb.SelectTable(SqlString)

        If OwnerTable.Rows.Count > 0 Then
            Dim fOwnerLst As New frmOwnerList(OwnerTable, _owner)
            fOwnerLst.ShowDialog()
            fOwnerLst.Dispose()
            ' For either result the full owner and zip row is reloaded by the chosen OwnerID.
            If _owner.Mode = "VALUESELECTED" Or _owner.Mode = "SAVED" Then
                With Me
                    ' Get row from db
                    SqlString = "Select * From Owners O, ZipCodes Z Where O.CityStateZipID = Z.CityStateZipID and O.OwnerID = " & _owner.OwnerID
                    Dim TempRow As DataRow = gdb.SelectRow(SqlString)
                    ' Fill Form
                    .txtLastName.Text = NoNullString(TempRow("LastName"))
                    .lblFirstName.Text = NoNullString(TempRow("FirstName"))
                    .lblAddress.Text = NoNullString(TempRow("Address"))
                    .lblCity.Text = NoNullString(TempRow("City"))
                    .lblState.Text = NoNullString(TempRow("State"))
                    .lblZip.Text = NoNullString(TempRow("Zip"))
                    .lblPhone.Text = NoNullString(TempRow("Phone"))
                    .txtOwnerID.Text = _owner.OwnerID
                    ' Choosing an owner enables Save again after anything that disabled it.
                    .cmdSave.Enabled = True
                    Me.txtPetName.Focus()
                End With
            End If
        Else
            gnRetVal = MsgBox("No like last names. ", MsgBoxStyle.Information, gcProjectName)
        End If
    End Sub

    ''' <summary>
    ''' True when the saved tag differs from the stored starting number for the counter that
    ''' IncrementTagNumber would advance; the EachPetHasOwnTag flag is trimmed before the
    ''' comparison.
    ''' </summary>
    Function TagNumberWasChanged(ByVal TagNum As String) As Boolean

        Dim TempRow As DataRow
        Dim SqlString As String

        SqlString = "Select * From TagNumbers"
        TempRow = gdb.SelectRow(SqlString)

        If Trim(TempRow("EachPetHasOwnTag")) = "Y" Then
            If gcAnimalType = "DOG" Then
                If TagNum = TempRow("StartingDogTagNumber") Then
                    TagNumberWasChanged = False
                Else
                    TagNumberWasChanged = True
                End If
            ElseIf gcAnimalType = "CAT" Then
                If TagNum = TempRow("StartingCatTagNumber") Then
                    TagNumberWasChanged = False
                Else
                    TagNumberWasChanged = True
                End If
            End If
        Else
            If TagNum = TempRow("StartingDogTagNumber") Then
                TagNumberWasChanged = False
            Else
                TagNumberWasChanged = True
            End If
        End If

    End Function

    ''' <summary>
    ''' Selecting all on entry lets typing replace the old value.
    ''' </summary>
    Private Sub txtVaccineManufacturer_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVaccineManufacturer.Enter
        Me.txtVaccineManufacturer.SelectAll()

    End Sub

    Private Sub txtVaccineSerialNum_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVaccineSerialNum.Enter
        Me.txtVaccineSerialNum.SelectAll()

    End Sub

    ''' <summary>
    ''' Sets the first focus once, to the check number in VIEW mode and the last name in ADD mode;
    ''' later activations keep the user's focus.
    ''' </summary>
    Private Sub frmPet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If _animal.Mode = "VIEW" Then
            If frmPetActivated Then
                Me.txtCheckNum.Focus()
                frmPetActivated = False
            End If
        ElseIf _animal.Mode = "ADD" Then
            If frmPetActivated Then
                Me.txtLastName.Focus()
                frmPetActivated = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two characters in a date box move focus to the next part, so a one-digit month or day needs
    ''' a Tab; the year boxes do not advance.
    ''' </summary>
    Private Sub txtRabiesVaccinationDateMonth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationDateMonth.TextChanged
        If Len(Me.txtRabiesVaccinationDateMonth.Text) = 2 Then
            Me.txtRabiesVaccinationDateDay.Focus()
        End If
    End Sub

    Private Sub txtRabiesVaccinationDateMonth_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationDateMonth.Enter

        Me.txtRabiesVaccinationDateMonth.SelectAll()

    End Sub

    Private Sub txtRabiesVaccinationDateDay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationDateDay.TextChanged
        If Len(Me.txtRabiesVaccinationDateDay.Text) = 2 Then
            Me.txtRabiesVaccinationDateYear.Focus()
        End If
    End Sub

    Private Sub txtRabiesVaccinationDateDay_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationDateDay.Enter
        Me.txtRabiesVaccinationDateDay.SelectAll()
    End Sub
    Private Sub txtRabiesVaccinationDateYear_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationDateYear.Enter
        Me.txtRabiesVaccinationDateYear.SelectAll()
    End Sub

    Private Sub txtRabiesVaccinationExpirationDateMonth_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationExpirationDateMonth.Enter
        Me.txtRabiesVaccinationExpirationDateMonth.SelectAll()
    End Sub

    Private Sub txtRabiesVaccinationExpirationDateDay_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationExpirationDateDay.Enter
        Me.txtRabiesVaccinationExpirationDateDay.SelectAll()
    End Sub

    Private Sub txtRabiesVaccinationExpirationDateYear_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationExpirationDateYear.Enter
        Me.txtRabiesVaccinationExpirationDateYear.SelectAll()
    End Sub

    ''' <summary>
    ''' Same auto-advance for the expiration date, from month to day.
    ''' </summary>
    Private Sub txtRabiesVaccinationExpirationDateMonth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationExpirationDateMonth.TextChanged
        If Len(Me.txtRabiesVaccinationExpirationDateMonth.Text) = 2 Then
            Me.txtRabiesVaccinationExpirationDateDay.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same auto-advance, from expiration day to expiration year.
    ''' </summary>
    Private Sub txtRabiesVaccinationExpirationDateDay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRabiesVaccinationExpirationDateDay.TextChanged
        If Len(Me.txtRabiesVaccinationExpirationDateDay.Text) = 2 Then
            Me.txtRabiesVaccinationExpirationDateYear.Focus()
        End If
    End Sub    
End Class
