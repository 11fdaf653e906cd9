''' <summary>
''' Main window for looking up owners and their animals, opening the setup, backup, restore, report
''' and data-entry dialogs, and printing address labels. On load it may start an updater, requires a
''' successful printer setup and a filled-in Municipality row, and adds the municipality name and
''' assembly version to the title. A search runs in two steps that must happen in this order:
''' LoadTree fills tvMain with root nodes from the chosen query, then ExpandTree reads each root's
''' NodeData tag to add the related animals or owners as children. Selecting a node fills lbl1 to
''' lbl4 from the database, and double-clicking opens the matching dialog and removes the node if
''' that dialog marks the record deleted. The shared default-instance fields let other code reach
''' one frmMain through DefInstance.
''' </summary>
Friend Class frmMain
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first instance to be built can become the shared default; later instances leave
		' m_vb6FormDefInstance alone.
		If m_vb6FormDefInstance Is Nothing Then
			' This flag is True only while the DefInstance getter is running its own New
			' frmMain(), so that instance registers itself as the default.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception from the reflection lookup is swallowed, and the instance is then
				' simply not made the default.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						' When frmMain is the type holding the program's entry point, the first
						' instance built becomes the default without going through DefInstance.
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region
	#Region "Upgrade Support "
	''' <summary>
	''' Holds the shared default instance; the constructor and the DefInstance getter and setter all
	''' read or replace it.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmMain
	''' <summary>
	''' Set only for the length of the New call inside the DefInstance getter, and read by the
	''' constructor.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' The getter builds a fresh form whenever the stored one is Nothing or already disposed, so
	''' callers never get back a disposed form; the setter replaces the stored form with no checks.
	''' </summary>
	Public Shared Property DefInstance() As frmMain
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmMain()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmMain)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	#End Region 
	
	''' <summary>
	''' Closes this form first and then calls gdb.Close, in that order.
	''' </summary>
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
		gdb.Close()
	End Sub
	
	Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim rs As DataRow
        Try

            ' The updater is started as a separate process and is not waited on; a failure to
            ' start it is shown to the user, and loading goes on either way.
            If My.Settings.CheckForUpdates Then
                Try
                    Process.Start(String.Format("{0}\updater.exe", AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)), "/checknow -minuseractions")
                Catch ex As Exception
                    MessageBox.Show(String.Format("Error checking for updates...{0}{0}{1}", vbCrLf, ex.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            End If

            ' If SetupPrinter returns False the form is closed and End stops the whole
            ' application, so nothing below runs without a printer setup.
            If Not SetupPrinter(System.Drawing.Printing.PrinterSettings.InstalledPrinters) Then
                Me.Close()
                End
            End If

            ' Uses only the first Municipality row. An empty table throws here, and the outer
            ' Catch shows the exception message instead of the setup check.
            rs = gdb.SelectTable("Select * From Municipality").Rows(0)

            'Check the system setup
            If Trim(rs("Municipality")) = "" Or Trim(rs("TreasurersName")) = "" Or Trim(rs("Address")) = "" Or Trim(rs("City")) = "" Or Trim(rs("State")) = "" Or Trim(rs("Zip")) = "" Or Trim(rs("County")) = "" Then
                ' Any of the seven required fields being blank after Trim opens System Setup at
                ' tab 0, and the title is then left without the municipality name.
                gnRetVal = MsgBox("You must setup the Municipality info before using this program.", MsgBoxStyle.Information, gcProjectName)
                gnSetupErrorGotoTab = 0
                Dim frm As New frmSystemSetup
                frm.ShowDialog()
                frm.Dispose()
            Else
                ' The title becomes "<existing text> - <Municipality>  (<assembly version>)", with
                ' two spaces before the parenthesis.
                Me.Text = String.Format("{0} - {1}  ({2})", Me.Text, CStr(rs("Municipality")), Me.GetType().Assembly.GetName.Version.ToString())
            End If

            rs = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each menu item's Popup handler forwards to its Click handler, so both events open the same
    ''' dialog.
    ''' </summary>
    Public Sub mnuBackup_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBackup.Popup
        mnuBackup_Click(eventSender, eventArgs)
    End Sub
    ''' <summary>
    ''' Every dialog opened from this form is shown modally and disposed as soon as ShowDialog
    ''' returns.
    ''' </summary>
    Public Sub mnuBackup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBackup.Click
        Dim frm As New frmDBBackup
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Public Sub mnuExit_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Popup
        mnuExit_Click(eventSender, eventArgs)
    End Sub
	Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
		Me.Close()
	End Sub

    Public Sub mnuLoadFromOldDB_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        mnuLoadFromOldDB_Click(eventSender, eventArgs)
    End Sub
    Public Sub mnuLoadFromOldDB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Public Sub mnuRestore_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRestore.Popup
        mnuRestore_Click(eventSender, eventArgs)
    End Sub
    Public Sub mnuRestore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRestore.Click
        Dim frm As New frmDBRestore
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Public Sub mnuSetupDatabase_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetupDatabase.Popup
        mnuSetupDatabase_Click(eventSender, eventArgs)
    End Sub
    Public Sub mnuSetupDatabase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetupDatabase.Click
        Dim frm As New frmDBSetup
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Public Sub mnuSetupSystem_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetupSystem.Popup
        mnuSetupSystem_Click(eventSender, eventArgs)
    End Sub
    Public Sub mnuSetupSystem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetupSystem.Click
        Dim frm As New frmSystemSetup
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Public Sub mnuVersion_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVersion.Popup
        mnuVersion_Click(eventSender, eventArgs)
    End Sub
    Public Sub mnuVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVersion.Click
        Dim frm As New frmAbout
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the NoDuplicateNamesForAddressLabels table with one row per owner who has an animal of
    ''' the given type, then prints either the dated or undated label report from that table.
    ''' </summary>
    Public Sub AddressLabels(ByVal UseDate As Boolean, ByVal AnimalType As String)
        Dim OwnerID As Integer
        Dim CityState As String
        Dim PrevOwnerID As Integer
        Dim rs As DataTable
        Dim rs2 As DataRow
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' The table is emptied first, so each run prints only the owners found by this run.
        gdb.ExecuteNonQuery("Delete From NoDuplicateNamesForAddressLabels")

        Dim SqlString As String
        SqlString = "Select O.OwnerID, O.FirstName, O.lastName, O.Address, Z.City, Z.State, Z.Zip, A.LicenseExp "
        SqlString = SqlString & "From Owners O, Animals A, ZipCodes Z "
        ' Single quotes in AnimalType are doubled so the value stays inside its SQL string
        ' literal.
        SqlString = SqlString & "Where O.CityStateZipID = Z.CityStateZipID and O.OwnerID = A.OwnerID and A.AnimalType = '" & Replace(AnimalType, "'", "''") & "' "
        ' Ordering by OwnerID puts all rows of one owner next to each other, which is what lets
        ' the loop below drop repeats by comparing each row only with the previous one.
        SqlString = SqlString & "Order By O.OwnerID;"

        rs = gdb.SelectTable(SqlString)
        ' Starting at -1 makes the first row always differ from PrevOwnerID, so it is always
        ' inserted.
        PrevOwnerID = -1
        OwnerID = -1

        For Each rs2 In rs.Rows
            OwnerID = rs2("OwnerID")
            ' Only the first row of each owner is inserted. For OwnerIDs 4, 4, 9 the rows for 4
            ' and 9 are written and the second 4 is skipped, so the LicenseExp saved is that of
            ' the owner's first row.
            If PrevOwnerID <> OwnerID Then
                ' CityState is built as "City, State Zip", for example "Town, ST 12345".
                CityState = CStr(rs2("City")) & ", " & CStr(rs2("State")) & " " & CStr(rs2("Zip"))
                'Check license expire date
                If rs2("LicenseExp") Is Nothing OrElse IsDBNull(rs2("LicenseExp")) Then
                    gdb.ExecuteNonQuery("Insert Into NoDuplicateNamesForAddressLabels (FirstName, LastName, Address, CityStateZip) Values (" & Db.ToSql(rs2("FirstName")) & ", " & Db.ToSql(rs2("LastName")) & ", " & Db.ToSql(rs2("Address")) & ", " & Db.ToSql(CityState) & ");")
                Else
                    gdb.ExecuteNonQuery("Insert Into NoDuplicateNamesForAddressLabels (FirstName, LastName, Address, CityStateZip, LicenseExp) Values (" & Db.ToSql(rs2("FirstName")) & ", " & Db.ToSql(rs2("LastName")) & ", " & Db.ToSql(rs2("Address")) & ", " & Db.ToSql(CityState) & ", " & Db.ToSql(rs2("LicenseExp")) & ");")
                End If
            End If
            PrevOwnerID = rs2("OwnerID")
        Next
        rs = Nothing

        ' UseDate picks the report file, LabelsWithDate.rpt or Labels.rpt; both are printed the
        ' same way through modReports.Print.
        If UseDate Then
            rpt = modReports.CreateReport("LabelsWithDate.rpt")
        Else
            rpt = modReports.CreateReport("Labels.rpt")
        End If

        modReports.Print(rpt)

    End Sub


    ''' <summary>
    ''' CheckedChanged fires both for the button being cleared and for the one being set, so the
    ''' Checked test lets only the newly chosen search type refocus the search box.
    ''' </summary>
    Private Sub optDogBreed_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDogBreed.CheckedChanged
        Dim r As System.Windows.Forms.RadioButton = eventSender
        If r.Checked Then
            SelectSearchText()
        End If
    End Sub
    Private Sub optDogTagNumber_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDogTagNumber.CheckedChanged
        Dim r As System.Windows.Forms.RadioButton = eventSender
        If r.Checked Then
            SelectSearchText()
        End If
    End Sub
    Private Sub optOwnerLastName_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOwnerLastName.CheckedChanged
        Dim r As System.Windows.Forms.RadioButton = eventSender
        If r.Checked Then
            SelectSearchText()
        End If
    End Sub
    Private Sub optOwnerStreetName_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOwnerStreetName.CheckedChanged
        Dim r As System.Windows.Forms.RadioButton = eventSender
        If r.Checked Then
            SelectSearchText()
        End If
    End Sub


    ''' <summary>
    ''' The toolbar is disabled while a dialog is open, so clicks on it cannot start a second dialog
    ''' until the first returns.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ToolBar1.Enabled = False
        If e.Button Is tbbSetup Then
            Dim frm As New frmSystemSetup
            frm.ShowDialog()
            frm.Dispose()
        ElseIf e.Button Is tbbOwner Then
            ' Once On Error Resume Next runs it stays in effect for the rest of this procedure, so
            ' a failing statement is skipped and the toolbar is still re-enabled at the end.
            On Error Resume Next
            Dim o As New Owner
            o.Mode = "ADD"
            Dim frm As New frmOwner(o)
            frm.ShowDialog()
            frm.Dispose()
        ElseIf e.Button Is tbbDog Then
            On Error Resume Next
            Dim a As New Animal
            a.Mode = "ADD"
            ' gcAnimalType is set before frmPet is built, so it tells the pet form whether a dog
            ' or a cat is being added; the dog and cat branches differ only in this value.
            gcAnimalType = "DOG"
            Dim frm As New frmPet(Nothing, a)
            frm.ShowDialog()
            frm.Dispose()
        ElseIf e.Button Is tbbCat Then
            On Error Resume Next
            Dim a As New Animal
            a.Mode = "ADD"
            gcAnimalType = "CAT"
            Dim frm As New frmPet(Nothing, a)
            frm.ShowDialog()
            frm.Dispose()
        ElseIf e.Button Is tbbReport Then
            Dim frm As New frmReports
            frm.ShowDialog()
            frm.Dispose()
        End If
        ToolBar1.Enabled = True
    End Sub

    Private Sub cmdSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSearch.Click
        ' Tag searches are checked for a numeric value here because LoadTree converts the text
        ' with CDbl, which would throw on text such as "A12".
        If optDogTagNumber.Checked Then
            If Not IsNumeric(txtSearchString.Text) Then
                gnRetVal = MsgBox("The tag number must be numeric", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If


        Cursor.Current = Cursors.WaitCursor
        Try
           
            ' The detail labels are cleared because the tree is rebuilt and no node stays
            ' selected.
            lbl1.Text = ""
            lbl2.Text = ""
            lbl3.Text = ""
            lbl4.Text = ""

            cmdSearch.Enabled = False


            ' LoadTree must run before ExpandTree, which reads the root nodes LoadTree creates.
            Call LoadTree()
            Call ExpandTree()

            tvMain.Focus()
        Finally
            cmdSearch.Enabled = True
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the search SQL from the selected option and adds one root node per matching owner or
    ''' animal, tagging each node with a NodeData holding its ID and type.
    ''' </summary>
    Sub LoadTree()
        Dim SqlString As String = String.Empty

        If optOwnerLastName.Checked Then
            ' Last-name and breed searches match from the start of the field, so "Sm" finds
            ' "Smith"; street searches match anywhere, so "Oak" finds "12 Oak St".
            SqlString = "Select * From Owners Where LastName Like '" & Replace(Trim(txtSearchString.Text), "'", "''") & "%' Order By LastName, FirstName;"
        ElseIf optOwnerStreetName.Checked Then
            SqlString = "Select * From Owners Where Address Like '%" & Replace(Trim(txtSearchString.Text), "'", "''") & "%' Order By LastName, FirstName;"
        ElseIf optDogTagNumber.Checked Then
            ' Tag number is compared as a number, not with Like, and only digits checked by
            ' cmdSearch_Click reach this line through a search.
            SqlString = "Select A.AnimalID, A.Name, A.TagNum, A.AnimalType From Animals A Where A.TagNum = " & CDbl(Trim(txtSearchString.Text)) & " Order By A.Name;"
        ElseIf optDogBreed.Checked Then
            SqlString = "Select A.AnimalID, A.Name, A.TagNum, A.AnimalType From Animals A Where A.Breed Like '" & Replace(Trim(txtSearchString.Text), "'", "''") & "%' Order By A.Name;"
        End If

        tvMain.Nodes.Clear()
        Dim rs As DataTable = gdb.SelectTable(SqlString)
        Dim tn As TreeNode

        ' Owner searches return Owners rows and the tag and breed searches return Animals rows, so
        ' each branch reads the ID column that its query selected.
        If optOwnerLastName.Checked Or optOwnerStreetName.Checked Then

            For Each rs2 As DataRow In rs.Rows
                ' A node is added only when IDExistsOnce finds this OwnerID in exactly one row of
                ' the result.
                If IDExistsOnce(rs2("OwnerID"), rs, "OwnerID") Then

                    tn = New TreeNode()
                    tvMain.Nodes.Add(tn)
                    tn.Text = CStr(rs2("LastName")) & ", " & CStr(rs2("FirstName"))
                    tn.Tag = New NodeData(rs2("OwnerID"), NodeDataType.Owner)
                    ' Image index 1 is used for owner nodes wherever they are built on this form,
                    ' 2 for dogs and 5 for cats.
                    tn.ImageIndex = 1
                    tn.SelectedImageIndex = 1

                End If
            Next
        Else
            For Each rs2 As DataRow In rs.Rows
                ' Same single-occurrence check as for owners, keyed on AnimalID.
                If IDExistsOnce(rs2("AnimalID"), rs, "AnimalID") Then
                    tn = New TreeNode()
                    tvMain.Nodes.Add(tn)
                    ' NoNullString is used for the name here, while ExpandTree uses ToString on
                    ' the same column.
                    tn.Text = modCusFunctions.NoNullString(rs2("Name"))
                    tn.Tag = New NodeData(rs2("AnimalID"), NodeDataType.Animal)

                    ' An AnimalType other than DOG or CAT leaves the node with the tree's default
                    ' image.
                    If CStr(rs2("AnimalType")) = "DOG" Then
                        tn.ImageIndex = 2
                        tn.SelectedImageIndex = 2

                    ElseIf CStr(rs2("AnimalType")) = "CAT" Then
                        tn.ImageIndex = 5
                        tn.SelectedImageIndex = 5

                    End If
                End If
            Next
        End If

    End Sub

    ' /// <summary>
    ' /// Expand the tree for either owners or animals
    ' /// </summary>
    Sub ExpandTree()
        ' Receives NodeData.Id, which is an Object holding the database value, through an implicit
        ' conversion to String.
        Dim ID As String
        Dim SqlStringVar As String
        Dim tn As TreeNode

        ' The branch follows the same option buttons LoadTree used, so the root nodes are owners
        ' here and animals in the Else branch.
        If optOwnerLastName.Checked Or optOwnerStreetName.Checked Then
            ' /// expand animals
            For Each item As TreeNode In tvMain.Nodes
                ID = DirectCast(item.Tag, NodeData).Id
                ' One query is run per root node, so a search with many results runs that many
                ' extra queries.
                SqlStringVar = "Select A.AnimalID, A.TagNum, A.Name, A.AnimalType From Animals A Where A.OwnerID = " & ID & " Order by A.Name ;"

                Dim rs As DataTable = gdb.SelectTable(SqlStringVar)

                For Each rs2 As DataRow In rs.Rows
                    ' This test is False only for an empty reference; a DBNull name still passes
                    ' and gives a node with empty text.
                    If rs2("Name") IsNot Nothing Then
                        tn = New TreeNode(rs2("Name").ToString())
                        tn.Tag = New NodeData(rs2("AnimalID"), NodeDataType.Animal)
                        If CStr(rs2("AnimalType")) = "DOG" Then
                            tn.ImageIndex = 2
                            tn.SelectedImageIndex = 2

                        ElseIf CStr(rs2("AnimalType")) = "CAT" Then
                            tn.ImageIndex = 5
                            tn.SelectedImageIndex = 5

                        End If

                        ' Children are added under the owner's root node, making a two-level tree
                        ' of owner and animals.
                        item.Nodes.Add(tn)
                    End If
                Next
            Next

        Else
            ' /// expand owners
            For Each item As TreeNode In tvMain.Nodes
                ID = DirectCast(item.Tag, NodeData).Id
                ' Joining Animals to Owners on OwnerID returns the owner of this one animal, shown
                ' as its child node.
                SqlStringVar = "Select O.OwnerID, O.LastName, O.FirstName, O.Address, A.AnimalID, A.Name " & _
                     "From Animals A, Owners O " & _
                     "Where O.OwnerID = A.OwnerID and A.AnimalID = " & ID & " " & _
                     "Order by O.LastName, O.FirstName ;"

                Dim rs As DataTable = gdb.SelectTable(SqlStringVar)

                For Each rs2 As DataRow In rs.Rows
                    ' The child node's Tag is typed Owner, so selecting or double-clicking it
                    ' shows or edits that owner.
                    If rs2("AnimalId") IsNot Nothing Then
                        tn = New TreeNode(CStr(rs2("LastName")) & ", " & CStr(rs2("FirstName")))
                        tn.Tag = New NodeData(rs2("OwnerID"), NodeDataType.Owner)
                        tn.ImageIndex = 1
                        tn.SelectedImageIndex = 1
                        item.Nodes.Add(tn)
                    End If
                Next
            Next

        End If

    End Sub


    ''' <summary>
    ''' Runs on every selection change and is also called directly by tvMain_DoubleClick after a
    ''' dialog closes, so it must cope with the selected node being Nothing.
    ''' </summary>
    Private Sub tvMain_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvMain.AfterSelect
        Dim SqlString As String
        Dim nd As NodeData
        Dim rs2 As DataTable
        Dim tn As TreeNode
        Dim rs As DataRow
        ' The labels are cleared first, so a record that no longer exists leaves them blank.
        With Me
            .lbl1.Text = ""
            .lbl2.Text = ""
            .lbl3.Text = ""
            .lbl4.Text = ""
        End With

        ' /// The TreeNode is named 'tn'. 
        ' /// It stores a NodeData object which has the ID and the NodeDataType
        ' /// The object is set as the tag for the TreeNode, so that it can be used to decide how to react when the user double clicks on the node.

        If tvMain.SelectedNode IsNot Nothing Then

            tn = tvMain.SelectedNode
            nd = DirectCast(tn.Tag, NodeData)

            If nd.Type = NodeDataType.Owner Then

                ' The inner join with ZipCodes means an owner whose CityStateZipID has no ZipCodes
                ' row returns no rows and the labels stay blank.
                SqlString = "Select * From Owners O, ZipCodes Z Where O.OwnerID = " & CStr(nd.Id) & " and Z.CityStateZipID = O.CityStateZipID"
                rs2 = gdb.SelectTable(SqlString)
                If rs2.Rows.Count > 0 Then
                    rs = rs2.Rows(0)
                    With Me
                        .lbl1.Text = rs("FirstName").ToString & " " & rs("LastName").ToString
                        .lbl2.Text = rs("Address").ToString
                        .lbl3.Text = rs("City").ToString & ", " & rs("State").ToString & " " & rs("Zip").ToString
                        ' The VB6 Format applies the mask digit by digit, so a stored 1234567890
                        ' is shown as "(123) 456-7890".
                        .lbl4.Text = Microsoft.VisualBasic.Compatibility.VB6.Support.Format(rs("Phone"), "(###) ###-####")
                    End With

                End If
                rs2 = Nothing


            ElseIf nd.Type = NodeDataType.Animal Then


                ' Only Animals is read here, so the four labels show name, breed, color and tag
                ' number with no owner data.
                SqlString = "Select * From Animals A Where A.AnimalID = " & CStr(nd.Id)
                rs2 = gdb.SelectTable(SqlString)
                If rs2.Rows.Count > 0 Then
                    rs = rs2.Rows(0)
                    With Me
                        .lbl1.Text = rs("Name").ToString
                        .lbl2.Text = rs("Breed").ToString
                        .lbl3.Text = rs("Color").ToString
                        .lbl4.Text = "Tag#: " & rs("TagNum").ToString
                    End With
                End If
                rs2 = Nothing
            End If


        End If

    End Sub

    ''' <summary>
    ''' Opens the owner or pet dialog for the selected node using data read fresh from the database,
    ''' then updates the tree and labels to reflect what the dialog did.
    ''' </summary>
    Private Sub tvMain_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tvMain.DoubleClick


        Dim rs As DataTable
        Dim rs2 As DataRow
        Dim SqlString As String
        Dim nd As NodeData
        Dim tn As TreeNode

        ' /// The TreeNode is named 'tn'. 
        ' /// It stores a NodeData object which has the ID and the NodeDataType
        ' /// The object is set as the tag for the TreeNode, so that it can be used to decide how to react when the user double clicks on the node.

        If tvMain.Nodes.Count > 0 Then

            tn = tvMain.SelectedNode
            ' The node's NodeData tag decides whether an owner or an animal dialog is opened.
            nd = DirectCast(tn.Tag, NodeData)

            If nd.Type = NodeDataType.Owner Then
                Dim o As New Owner
                Dim ID As String = nd.Id
                ' Mode "EDIT" opens frmOwner on an existing owner; the toolbar sets "ADD" for a
                ' new one.
                o.OwnerID = ID
                o.Mode = "EDIT"

                SqlString = "Select * From Owners O, ZipCodes Z Where O.OwnerID = " & ID & " and Z.CityStateZipID = O.CityStateZipID; "
                rs = gdb.SelectTable(SqlString)
                If rs.Rows.Count > 0 Then
                    rs2 = rs.Rows(0)
                    o.Address = rs2("Address").ToString
                    o.City = rs2("City").ToString
                    o.State = rs2("State").ToString
                    o.FirstName = rs2("FirstName").ToString
                    o.LastName = rs2("LastName").ToString
                    o.Phone = rs2("Phone").ToString
                    o.Zip = rs2("Zip").ToString
                    ' The Owner object is passed in and read again after ShowDialog, which is how
                    ' frmOwner reports a deletion back through its Mode.
                    Dim frm As New frmOwner(o)
                    frm.ShowDialog()
                    frm.Dispose()
                    ' /// See if the user deleted this Owner
                    If o.Mode = "DELETED" Then
                        ' Removing the node moves the tree's selection to another node or to none,
                        ' and the AfterSelect call below then refreshes the labels for whatever is
                        ' selected.
                        tvMain.SelectedNode.Remove()
                    End If
                    tvMain_AfterSelect(tvMain, New System.Windows.Forms.TreeViewEventArgs(tvMain.SelectedNode))
                Else
                    ' No row means the owner, or its ZipCodes match, was not found at the moment
                    ' of the double-click.
                    gnRetVal = MsgBox("This person has been deleted", MsgBoxStyle.Information, gcProjectName)
                End If
                rs = Nothing

            ElseIf nd.Type = NodeDataType.Animal Then
                Dim Animal As New Animal
                Dim ID As String = nd.Id

                ' All four tables are inner-joined, so the animal is found only when its owner,
                ' its vet and the owner's ZipCodes row all exist; otherwise the "deleted" message
                ' is shown.
                SqlString = "Select * From Animals A, Owners O, Veterinarians V, ZipCodes Z " &
                            "Where O.CityStateZipID = Z.CityStateZipID and A.OwnerID = O.OwnerID and A.VetID = V.VetID and A.AnimalID = " & ID & "; "
                rs = gdb.SelectTable(SqlString)
                If rs.Rows.Count > 0 Then
                    rs2 = rs.Rows(0)
                    ' Mode is set to "VIEW" only for DOG or CAT; any other type opens frmPet with
                    ' the Animal's default Mode.
                    If CStr(rs2("AnimalType")) = "DOG" Then
                        Animal.Mode = "VIEW"
                        gcAnimalType = "DOG"
                    ElseIf CStr(rs2("AnimalType")) = "CAT" Then
                        Animal.Mode = "VIEW"
                        gcAnimalType = "CAT"
                    End If

                    ' The joined row is passed to frmPet along with the Animal object, whose Mode
                    ' is checked afterwards for "DELETED".
                    Dim frm As New frmPet(rs2, Animal)
                    frm.ShowDialog()
                    frm.Dispose()

                    ' /// See if the user deleted this Animal
                    If Animal.Mode = "DELETED" Then
                        tvMain.SelectedNode.Remove()
                    End If
                    tvMain_AfterSelect(tvMain, New System.Windows.Forms.TreeViewEventArgs(tvMain.SelectedNode))
                Else
                    gnRetVal = MsgBox("This animal has been deleted", MsgBoxStyle.Information, gcProjectName)
                End If
                rs = Nothing
            End If

        End If


    End Sub


    ' /// <summary>
    ' /// Checks to see if there is more than one owner or animal with the same ID 
    ' /// (for multiple dogs per owner or multiple owners per dog)
    ' /// </summary>
    ' /// <param name="ID">the current active id</param>
    ' /// <param name="rs">the result data</param>
    ' /// <param name="IDType">"OwnerID" or "AnimalID"</param>
    ' /// <returns>
    ' /// This function is used to check the number of duplicated results
    ' /// Iterates though a DataTable and checks how many times the ID column has a certain value.
    ' /// </returns>
    Private Function IDExistsOnce(ByVal ID As Integer, ByRef rs As DataTable, ByVal IDType As String) As Boolean
        ' An empty table returns False at once.
        If rs.Rows.Count = 0 Then
            IDExistsOnce = False
            Exit Function
        End If

        Dim Cnt As Integer

        Cnt = 0

        ' Counts the rows whose IDType column equals ID and returns False as soon as a second
        ' match is found. The result is True only for an ID found in exactly one row, so an ID
        ' present in two rows gives False for both rows and neither gets a node in LoadTree.
        For Each rs2 As DataRow In rs.Rows

            ' Any IDType other than "OwnerID" or "AnimalID" counts nothing and the function
            ' returns True.
            Select Case IDType
                Case "OwnerID"
                    If CInt(rs2("OwnerID")) = ID Then
                        Cnt = Cnt + 1
                        If Cnt > 1 Then
                            IDExistsOnce = False
                            Exit Function
                        End If
                    End If
                Case "AnimalID"
                    If CInt(rs2("AnimalID")) = ID Then
                        Cnt = Cnt + 1
                        If Cnt > 1 Then
                            IDExistsOnce = False
                            Exit Function
                        End If
                    End If
            End Select

        Next

        IDExistsOnce = True

    End Function


    Private Sub frmMain_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' ToUpper has no effect on code 13, so Enter is detected the same way with or without
        ' Shift or Caps Lock.
        Dim KeyAscii As Integer = Asc(System.Char.ToUpper(eventArgs.KeyChar))
        If KeyAscii = 13 Then
            ' Enter is turned into Tab so it moves focus to the next control, and setting Handled
            ' keeps the Enter character from reaching the control that had focus.
            System.Windows.Forms.SendKeys.Send("{tab}")
            KeyAscii = 0
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Focuses the search box and selects all of its text, so the next keystroke replaces the
    ''' previous search.
    ''' </summary>
    Public Sub SelectSearchText()
        txtSearchString.Focus()
        txtSearchString.SelectionStart = 0
        txtSearchString.SelectionLength = Len(txtSearchString.Text)
    End Sub


    ''' <summary>
    ''' Stored in each TreeNode.Tag; AfterSelect, DoubleClick and ExpandTree cast the tag back to
    ''' read the ID and its type.
    ''' </summary>
    Private Class NodeData
        ''' <summary>
        ''' Holds the raw DataRow value of OwnerID or AnimalID, which is later joined into SQL as
        ''' text.
        ''' </summary>
        Public Id As Object
        Public [Type] As NodeDataType

        Public Sub New(ByVal pId As Object, ByVal pType As NodeDataType)
            Id = pId
            [Type] = pType
        End Sub

    End Class

    ''' <summary>
    ''' Marks a node as an owner or an animal, which picks the query and dialog used for it.
    ''' </summary>
    Private Enum NodeDataType

        Owner
        Animal

    End Enum

    Private Sub mnuReports_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReports.Click
        Dim frm As New frmReports()
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Starts True so only the first Activated event focuses the search box; later activations,
    ''' such as returning from a modal dialog, leave focus where it was.
    ''' </summary>
    Private m_FirstActivation As Boolean = True
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If (m_FirstActivation) Then
            txtSearchString.Focus()
            m_FirstActivation = False
        End If
    End Sub

End Class
