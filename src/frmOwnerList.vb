' Shows the rows of an owner DataTable in a two-column list and lets the user pick one. Loading
' turns each row into a list item whose Tag carries the owner ID. OK or a double-click copies the
' chosen item's ID, last name and first name into the record held in _owner, sets its Mode to
' "VALUESELECTED" and closes the form. Cancel closes without writing anything.
Option Strict Off
Option Explicit On

Friend Class frmOwnerList
	Inherits System.Windows.Forms.Form
	
    Private _source As DataTable
    ''' <summary>
    ''' Its Mode is set only when a selection is returned, so closing through Cancel leaves it
    ''' untouched.
    ''' </summary>
    Private _owner As modMain.Owner

    Public Sub New(ByVal Source As DataTable, ByRef Owner As modMain.Owner)
        MyBase.New()
        _source = Source
        _owner = Owner
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        SelectAndReturnOwner()
	End Sub
	
    Private Sub frmOwnerList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim row As DataRow
        Dim item As ListViewItem

        With lstOwnerList
            .Columns.Clear()
            ' Widths are fractions of the list width: 400 pixels gives columns of 200 and 160,
            ' leaving a tenth unused.
            .Columns.Add("Last Name", CInt(lstOwnerList.Width * 0.5), HorizontalAlignment.Left)
            .Columns.Add("First Name", CInt(lstOwnerList.Width * 0.4), HorizontalAlignment.Left)
        End With

        For Each row In _source.Rows
            item = New ListViewItem(NoNull(row("LastName"), "").ToString)
            ' SelectAndReturnOwner passes this "Key:" text with ":" to CharsRightOfValue to
            ' recover the OwnerID.
            item.Tag = "Key:" & CStr(row("OwnerID"))
            item.SubItems.Add(NoNullString(row("FirstName")))
            lstOwnerList.Items.Add(item)
        Next
    End Sub

    Public Sub SelectAndReturnOwner()
        ' With nothing selected the form stays open and the record is not written.
        If lstOwnerList.SelectedItems.Count = 0 Then Exit Sub
        Dim item As ListViewItem = lstOwnerList.SelectedItems.Item(0)
        With _owner
            .OwnerID = CharsRightOfValue(item.Tag.ToString, ":")
            .LastName = item.Text
            ' Sub-item 1 is the First Name column added at load.
            .FirstName = item.SubItems.Item(1).Text
            .Mode = "VALUESELECTED"
        End With
        Me.Close()
    End Sub

    Private Sub lstOwnerList_DoubleClick(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles lstOwnerList.DoubleClick
        If lstOwnerList.Items.Count > 0 Then SelectAndReturnOwner()
    End Sub
End Class
