' Collects a new tag number, license date, late fee and print count for a pet, and hands them back
' through NewTagNum_Renamed. On load it fills the boxes from the TagNumbers and Printer tables and
' from the parent pet form. Save runs DataIsValid and then TagNumberExists before writing the
' fields and closing. Cancel writes only a TagNumber of "-1".
Option Strict Off
Option Explicit On
Friend Class frmNewTagNumber
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Used only to read the parent form's late fee when no automatic fee applies.
    ''' </summary>
    Private _parent As frmPet

    Public Sub New(ByVal parent As frmPet)
        _parent = parent
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A TagNumber of "-1" lets the caller tell that no number was chosen. The other fields keep
    ''' their earlier values.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        NewTagNum_Renamed.TagNumber = "-1"
        Close()
    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click

        On Error GoTo ErrHandler

        If DataIsValid() Then
            ' CInt rounds decimals, so "12.5" is checked and kept as 12. Values beyond Integer
            ' range overflow into ErrHandler.
            If Not TagNumberExists(CInt(Trim(txtNextTagNumber.Text))) Then
                NewTagNum_Renamed.TagNumber = CStr(CInt(Trim(txtNextTagNumber.Text)))
                ' The date is stored as a string in the current culture's format. The late fee is
                ' stored as text, which may be currency-formatted by txtLateFee_Leave.
                NewTagNum_Renamed.LicenseDate = dtLicenseDate.Value.ToString()
                NewTagNum_Renamed.LateFee = txtLateFee.Text
                ' An out-of-range count overflows into ErrHandler after the fields above are
                ' already written, and the dialog then stays open.
                NewTagNum_Renamed.CopiesToPrint = CShort(txtNumberOfLicensesToPrint.Text)
                Me.Close()
            Else
                gnRetVal = MsgBox("The tag number already exists for another pet, please choose another tag number.  0 is the only value that can be a duplicate.", MsgBoxStyle.Exclamation)
            End If
        End If

        Exit Sub

ErrHandler:
        ' Unknown problem in updating the record
        MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Checks the three boxes in order and shows one message for the first that fails. Only numeric
    ''' form is checked, so negative or fractional values pass.
    ''' </summary>
    Private Function DataIsValid() As Boolean

        ' Tries to validate the input data

        If Not IsNumeric(txtNextTagNumber.Text) Then
            gnRetVal = MsgBox("The tag number must be numeric", MsgBoxStyle.Information)
            DataIsValid = False
            Exit Function
        End If

        If Not IsNumeric(txtLateFee.Text) Then
            gnRetVal = MsgBox("The later fee must be numeric", MsgBoxStyle.Information)
            DataIsValid = False
            Exit Function
        End If

        If Not IsNumeric(txtNumberOfLicensesToPrint.Text) Then
            gnRetVal = MsgBox("The number of licenses to print be numeric", MsgBoxStyle.Information)
            DataIsValid = False
            Exit Function
        End If

        Return True
    End Function

    Public Function TagNumberExists(ByVal TagNum As Integer) As Boolean
        ' Zero skips the query, which matches the save message's rule that 0 may repeat.
        If TagNum = 0 Then
            Return False
        End If

        Dim sql As String
        ' The count is limited to the current animal type, so a dog and a cat can hold the same
        ' number.
        sql = "Select count(*) From Animals Where TagNum = " & TagNum & " and AnimalType = " & Db.ToSql(gcAnimalType)
        Return gdb.SelectInteger(sql) > 0
    End Function

    Private Sub frmNewTagNumber_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        dtLicenseDate.Value = Today

        'Get next tag number
        Dim row As DataRow = gdb.SelectRow("Select * From TagNumbers")

        ' With glMultDog the tag box starts empty, and DataIsValid rejects it until a number
        ' is typed.
        If Not glMultDog Then
            ' With "Y", each type starts from its own number, and other animal types leave the box
            ' empty. Otherwise every type starts from the dog number.
            If Trim(CStr(row.Item("EachPetHasOwnTag"))) = "Y" Then
                If gcAnimalType = "DOG" Then
                    txtNextTagNumber.Text = row.Item("StartingDogTagNumber").ToString
                ElseIf gcAnimalType = "CAT" Then
                    txtNextTagNumber.Text = row.Item("StartingCatTagNumber").ToString
                End If
            Else
                txtNextTagNumber.Text = row.Item("StartingDogTagNumber").ToString
            End If
        Else
            txtNextTagNumber.Text = ""
        End If

        'Get latefee
        If CStr(row.Item("UseAutoLateFee")) = "Y" Then
            On Error Resume Next
            Dim dteFromDate As String
            Dim dteToDate As String
            Dim InWindow As Boolean

            ' These strings are month/day/year and are read by CDate under the current
            ' culture. A window crossing year end, such as 11/1 to 2/28, never matches, and a date
            ' that does not convert skips the assignment, so InWindow stays False.
            dteFromDate = Trim(row.Item("FromMonth").ToString) & "/" & Trim(row.Item("FromDay").ToString) & "/" & Year(Today)
            dteToDate = Trim(row.Item("ToMonth").ToString) & "/" & Trim(row.Item("ToDay").ToString) & "/" & Year(Today)

            InWindow = Today >= CDate(dteFromDate) And Today <= CDate(dteToDate)
            If InWindow Then
                ' Inside the window, the table's fee replaces the parent form's fee.
                txtLateFee.Text = FormatCurrency(row.Item("LateFee"), 2)
            Else
                txtLateFee.Text = _parent.txtLateFee.Text
            End If
        Else
            txtLateFee.Text = _parent.txtLateFee.Text
        End If

        'Get NumberOfLicensesToPrint
        row = gdb.SelectRow("Select * From Printer")
        ' The print count is read from the single Printer row.
        txtNumberOfLicensesToPrint.Text = row.Item("NumberOfLicensesToPrint").ToString
    End Sub

    Private Sub txtLateFee_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLateFee.Leave
        ' Non-numeric text is left unchanged so that DataIsValid can reject it on save.
        If IsNumeric(txtLateFee.Text) Then
            txtLateFee.Text = FormatCurrency(txtLateFee.Text, 2)
        End If
    End Sub

End Class
