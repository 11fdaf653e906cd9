Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmOwner
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The owner record handed in by the caller. Load reads its fields from here, and Cancel,
    ''' Delete and Save each set its Mode before closing the form. Save also sets its OwnerID.
    ''' </summary>
    Private _owner As modMain.Owner
    ''' <summary>
    ''' Gates cboZip_SelectedIndexChanged so that changes made in code to the zip list do not start
    ''' a city/state lookup. It is cleared while the list is filled or a record is loaded, then set
    ''' again.
    ''' </summary>
    Private AllowZipComboClick As Boolean
    ''' <summary>
    ''' Set only after CheckAndLockRecord succeeds for this owner. The Closed handler and the Load
    ''' error path unlock only when it is True, so this form never releases a lock it did not take.
    ''' </summary>
    Private RecordEntryAllowed As Boolean

    Public Sub New(ByRef Owner As modMain.Owner)
        MyBase.New()
        _owner = Owner
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs only when both the global glAllowComboClick and this form's AllowZipComboClick are on.
    ''' It looks up the ZipCodes row whose CityStateZipID equals the selected item's ItemData and
    ''' copies its City and State into the text boxes. If no row matches, both boxes are blanked.
    ''' </summary>
    Private Sub cboZip_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboZip.SelectedIndexChanged

        On Error GoTo PROC_ERR

        If glAllowComboClick Then
            If AllowZipComboClick Then
                Dim sSQL As String
                Dim dtTemp As DataTable

                sSQL = "Select * From ZipCodes Z " & "Where Z.CityStateZipID = " & CStr(CType(cboZip.SelectedItem, VB6.ListBoxItem).ItemData)

                dtTemp = gdb.SelectTable(sSQL)

                If dtTemp.Rows.Count > 0 Then
                    txtCity.Text = CStr(dtTemp.Rows(0).Item("City"))
                    txtState.Text = CStr(dtTemp.Rows(0).Item("State"))
                Else
                    txtCity.Text = ""
                    txtState.Text = ""
                End If
                dtTemp = Nothing

            End If

        End If

        Exit Sub
PROC_ERR:
        MsgBox(Err.Description)

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        AllowZipComboClick = False
        _owner.Mode = "CANCELLED"
        Me.Close()
        AllowZipComboClick = True

    End Sub

    ''' <summary>
    ''' After a Yes answer, only the Owners row with the ID in txtOwnerID is deleted by this
    ''' statement. Mode "DELETED" then tells the caller the record is gone.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click

        On Error GoTo PROC_ERR

        gnRetVal = MsgBox("Are you sure you want to delete this record? All pets associated with this owner will also be deleted.", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, gcProjectName)

        If gnRetVal = MsgBoxResult.Yes Then

            Dim sSQL As String
            ' Delete stays disabled whenever txtOwnerID is empty (see Load), so an ID is present
            ' when this statement runs.
            sSQL = "Delete From Owners " & "Where OwnerID = " & txtOwnerID.Text
            gdb.ExecuteNonQuery(sSQL)

            _owner.Mode = "DELETED"
            Me.Close()

        End If

        Exit Sub
PROC_ERR:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' In ADD mode it counts owners with the same trimmed last name, first name and address. One
    ''' match offers to overwrite that row, several matches refuse the save, and none inserts a new
    ''' row. EDIT mode updates the row by its OwnerID. Every path that saves finishes by copying the
    ''' ID into _owner and closing with Mode "SAVED".
    ''' </summary>
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        On Error GoTo PROC_ERR

        Dim lngOwnerID As Integer
        Dim nCount As Integer
        Dim sSQL As String
        Dim dr As DataRow
        Dim upd As DataUpdater

        ' All three fields are required because together they identify a duplicate owner in ADD
        ' mode.
        If Trim(txtFirstName.Text) = "" Or Trim(txtLastName.Text) = "" Or Trim(txtAddress.Text) = "" Then
            gnRetVal = MsgBox("You must enter a first name, last name, and address", MsgBoxStyle.Information, gcProjectName)
            Exit Sub
        End If

        If _owner.Mode = "ADD" Then

            ' Example: if "Smith", "Ann", "1 Main St" is stored once, nCount is 1 and the user is
            ' asked whether to replace that row.
            sSQL = "Select count(*) From Owners O " & "Where O.LastName = " & Db.ToSql(Trim(txtLastName.Text)) & " and O.FirstName = " & Db.ToSql(Trim(txtFirstName.Text)) & " and O.Address = " & Db.ToSql(Trim(txtAddress.Text)) & ";"
            nCount = gdb.SelectInteger(sSQL)

            If nCount = 1 Then

                gnRetVal = MsgBox("This name already exists, replace?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, gcProjectName)

                If gnRetVal = MsgBoxResult.Yes Then

                    sSQL = "Update Owners O Set "
                    sSQL = sSQL & "O.LastName = " & Db.ToSql(Trim(txtLastName.Text)) & ", "
                    sSQL = sSQL & "O.FirstName = " & Db.ToSql(Trim(txtFirstName.Text)) & ", "
                    sSQL = sSQL & "O.Address = " & Db.ToSql(Trim(txtAddress.Text)) & ", "
                    sSQL = sSQL & "O.CityStateZipID = " & CStr(CType(cboZip.SelectedItem, VB6.ListBoxItem).ItemData) & ", "
                    ' Only this replace path stores the phone through the (###) ###-#### mask.
                    ' Quotes are doubled so the literal stays intact.
                    sSQL = sSQL & "O.Phone = '" & Replace(VB6.Format(Trim(txtPhone.Text), "(###) ###-####"), "'", "''") & "', "

                    ' The WHERE uses the same three fields as the count, so only the single row
                    ' counted above is changed. EditMode is reset to 'N'.
                    sSQL = sSQL & "O.EditMode = 'N' " & "Where O.LastName = " & Db.ToSql(Trim(txtLastName.Text)) & " and O.FirstName = " & Db.ToSql(Trim(txtFirstName.Text)) & " and O.Address = " & Db.ToSql(Trim(txtAddress.Text)) & ";"
                    gdb.ExecuteNonQuery(sSQL)

                    ' Reads back the ID of the replaced row so the shared code below can store it
                    ' in _owner.
                    sSQL = "Select OwnerID From Owners " & "Where LastName = " & Db.ToSql(Trim(txtLastName.Text)) & " and FirstName = " & Db.ToSql(Trim(txtFirstName.Text)) & " and Address = " & Db.ToSql(Trim(txtAddress.Text)) & ";"
                    txtOwnerID.Text = gdb.SelectInteger(sSQL).ToString()

                Else

                    ' Answering No leaves the form open with nothing saved.
                    Exit Sub

                End If

            ElseIf nCount > 1 Then

                gnRetVal = MsgBox("This name already exists " & nCount & " times.  Check the names and delete duplicates.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, gcProjectName)
                Exit Sub

            ElseIf nCount = 0 Then

                ' "Where 1=2" matches no rows, which yields an empty updatable table with the
                ' Owners columns to add the new row to. OwnerID is named as the key column.
                upd = gdb.SelectUpdateable("Select * From Owners Where 1=2", "OwnerID")
                dr = upd.NewRow()
                dr.Item("LastName") = Trim(txtLastName.Text)
                dr.Item("FirstName") = Trim(txtFirstName.Text)
                dr.Item("Address") = Trim(txtAddress.Text)
                dr.Item("CityStateZipID") = CType(cboZip.SelectedItem, VB6.ListBoxItem).ItemData
                dr.Item("Phone") = Trim(txtPhone.Text)
                dr.Item("EditMode") = "N"
                upd.AddRow(dr)
                upd.Update()
                ' The new ID is read from dr after Update, so the updater is expected to write the
                ' generated key back into the row.
                lngOwnerID = CInt(dr.Item("OwnerID"))
                txtOwnerID.Text = CStr(lngOwnerID)
                upd.Close()
            End If

        ElseIf _owner.Mode = "EDIT" Then

            sSQL = "Update Owners O Set "
            sSQL = sSQL & "O.LastName = " & Db.ToSql(Trim(txtLastName.Text)) & ", "
            sSQL = sSQL & "O.FirstName = " & Db.ToSql(Trim(txtFirstName.Text)) & ", "
            sSQL = sSQL & "O.Address = " & Db.ToSql(Trim(txtAddress.Text)) & ", "
            sSQL = sSQL & "O.CityStateZipID = " & CStr(CType(cboZip.SelectedItem, VB6.ListBoxItem).ItemData) & ", "
            sSQL = sSQL & "O.Phone = '" & Replace(Trim(txtPhone.Text), "'", "''") & "' "
            sSQL = sSQL & "Where O.OwnerID = " & Trim(txtOwnerID.Text)
            gdb.ExecuteNonQuery(sSQL)

        End If
        ' An empty ID box reports -1 as the OwnerID.
        If Trim(txtOwnerID.Text) <> "" Then
            _owner.OwnerID = CInt(Trim(txtOwnerID.Text))
        Else
            _owner.OwnerID = -1
        End If
        AllowZipComboClick = False
        _owner.Mode = "SAVED"
        Me.Close()
        AllowZipComboClick = True

        Exit Sub
PROC_ERR:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' The zip list is filled first, and the form closes if no zip codes exist. In EDIT mode a
    ''' failed lock still shows the record, but with Save and Delete disabled. In ADD mode the
    ''' municipality's zip is preselected.
    ''' </summary>
    Private Sub frmOwner_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo PROC_ERR

        RecordEntryAllowed = False
        AllowZipComboClick = False
        If LoadZipCombo() = True Then
            AllowZipComboClick = False
            If _owner.Mode = "EDIT" Then

                If CheckAndLockRecord("OWNER", _owner.OwnerID) = True Then
                    RecordEntryAllowed = True
                Else
                    cmdSave.Enabled = False
                    cmdDelete.Enabled = False
                End If

                With Me
                    .txtLastName.Text = NoNullString(_owner.LastName)
                    .txtFirstName.Text = NoNullString(_owner.FirstName)

                    .txtAddress.Text = NoNullString(_owner.Address)
                    .txtCity.Text = NoNullString(_owner.City)
                    .txtState.Text = NoNullString(_owner.State)
                    ' AllowZipComboClick is off here, so setting the zip text does not replace the
                    ' stored City and State with a lookup.
                    .cboZip.Text = NoNullString(_owner.Zip)
                    If NoNullString(_owner.Phone) <> "" Then
                        ' Example: a stored "5551234567" is shown as "(555) 123-4567".
                        .txtPhone.Text = VB6.Format(NoNullString(_owner.Phone), "(###) ###-####")
                    End If
                    .txtOwnerID.Text = CStr(_owner.OwnerID)
                End With
            Else
                ' The flag is turned on before the municipality zip is selected, so the change
                ' handler fills City and State for it.
                AllowZipComboClick = True
                cboZip.SelectedIndex = GetMunicipalityZipCode()

            End If

            ' A new owner has no ID yet, so there is nothing to delete.
            If txtOwnerID.Text = "" Then
                cmdDelete.Enabled = False
            End If
            AllowZipComboClick = True
        Else
            Me.Close()
        End If

        Exit Sub
PROC_ERR:
        MsgBox(Err.Description)
        ' If loading fails after the lock was taken, the lock is released here.
        If RecordEntryAllowed = True Then
            UnlockRecord("OWNER", _owner.OwnerID)
        End If

    End Sub
    ''' <summary>
    ''' Returns False and disables Save and Delete when ZipCodes is empty. Otherwise it lists zips
    ''' in Zip order, each carrying its CityStateZipID as ItemData.
    ''' </summary>
    Public Function LoadZipCombo() As Boolean

        Dim rsTemp As DataTable
        Dim dr As DataRow

        LoadZipCombo = True

        AllowZipComboClick = False

        rsTemp = gdb.SelectTable("Select * From ZipCodes " & "Order By Zip")

        If rsTemp.Rows.Count = 0 Then
            LoadZipCombo = False
            gnRetVal = MsgBox("You cannot add an owner until you have setup at least one zip code.", MsgBoxStyle.Information, gcProjectName)
            cmdSave.Enabled = False
            cmdDelete.Enabled = False
        Else

            For Each dr In rsTemp.Rows

                cboZip.Items.Add(New VB6.ListBoxItem(CStr(dr.Item("Zip")), CInt(dr.Item("CityStateZipID"))))

            Next

            ' This selection happens while the flag is still off, so the lookup runs only once,
            ' through the explicit call below.
            cboZip.SelectedIndex = 0
            AllowZipComboClick = True


            cboZip_SelectedIndexChanged(cboZip, New System.EventArgs())

        End If

    End Function

    ''' <summary>
    ''' Releases the lock taken on Load, however the form was closed.
    ''' </summary>
    Private Sub frmOwner_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        If RecordEntryAllowed Then UnlockRecord("OWNER", _owner.OwnerID)

    End Sub

    ''' <summary>
    ''' Returns the index of the last list entry whose text equals the Municipality table's Zip. It
    ''' returns 0 when nothing matches or no Municipality row exists. The loop leaves the last item
    ''' selected, and the caller then applies the returned index.
    ''' </summary>
    Public Function GetMunicipalityZipCode() As Short
        On Error GoTo PROC_ERR

        Dim rsTemp As DataRow

        Dim strMuniZipCode As String
        Dim intWorkingZipIndex As Short

        strMuniZipCode = ""
        intWorkingZipIndex = 0

        rsTemp = gdb.SelectRow("Select Zip From Municipality")

        If Not rsTemp Is Nothing Then
            strMuniZipCode = NoNullString(rsTemp.Item("Zip"))
        End If

        ' Each selection raises cboZip_SelectedIndexChanged, so when AllowZipComboClick is on, as
        ' in the ADD path, a city/state lookup runs for every item.
        For intWorkingZipIndex = 0 To cboZip.Items.Count - 1

            cboZip.SelectedIndex = intWorkingZipIndex

            If cboZip.Text = strMuniZipCode Then
                GetMunicipalityZipCode = intWorkingZipIndex
            End If

        Next intWorkingZipIndex

        Exit Function
PROC_ERR:
        ' On error the function returns its default of 0 after showing the message.
        MsgBox(Err.Description & " Form: " & "Owner")
        glAllowComboClick = True

    End Function
End Class
