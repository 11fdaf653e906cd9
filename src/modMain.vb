' Starts the licensing application and holds its shared state: paths, the open connection gdb, the
' preview flags, the chosen printer, and record-shaped classes and structures for other modules to
' use. Main upgrades the saved settings, reads the database path and printer name from them, and
' opens the connection. It then checks that the database file exists, is not read-only and accepts
' a write, and only then loads the preview flags and shows the main form. SetupAndOpenConnection
' can loop through a setup dialog until a connection opens or the user quits. The other helpers
' read or write settings and small lookup rows through gdb.
Imports System.IO

Module modMain
#Region "Public Declarations"
    Public gcPathToDatabase As String
    Public gcPathToReports As String
    Public gnRetVal As MsgBoxResult

    Public gcProjectName As String
    Public gnSetupErrorGotoTab As Byte

    Public glPreviewReports As Boolean
    Public glPreviewReceipt As Boolean

    Public gcAnimalType As String
    Public glMultDog As Boolean
    Public glAllowComboClick As Boolean

    ''' <summary>
    ''' This single connection is shared by every routine here. SetupAndOpenConnection assigns it,
    ''' and it stays Nothing when the first setup attempt is cancelled before a Db is created.
    ''' </summary>
    Public gdb As Db
    Public NewTagNum_Renamed As NewTagNum
    Public ZipTable_Renamed As ZipTable
    Public VetTable_Renamed As VetTable
    Public SexTypeAllocation_Renamed As SexTypeAllocation
    Public ThePrinter_Renamed As ThePrinter

        Public Class Owner
            Public LastName As String
            Public FirstName As String
            Public Address As String
            Public City As String
            Public State As String
            Public Zip As String
            Public Phone As String
            Public OwnerID As Integer
            Public Mode As String
        End Class

        Public Class Animal
            Public Name As String
            Public OwnerID As Integer
            Public AnimalID As Integer
            Public Mode As String
        End Class

        Structure ZipTable
            Dim Zip As String
            Dim City As String
            Dim State As String
            Dim Mode As String
        End Structure

        Structure NewTagNum
            Dim TagNumber As String
            Dim LicenseDate As String
            Dim LateFee As String
            Dim CopiesToPrint As Short
        End Structure

        Structure SexTypeAllocation
            Dim SexType As String
            Dim AnimalType As String
            Dim Fee As Decimal
            Dim Split1 As Decimal
            Dim Split2 As Decimal
            Dim Split3 As Decimal
            Dim Split4 As Decimal
            Dim Split1Desc As String
            Dim Split2Desc As String
            Dim Split3Desc As String
            Dim Split4Desc As String
            Dim Mode As String
        End Structure

        Structure ThePrinter
            Dim Name As String
            Dim Driver As String
            Dim Port As String
        End Structure

        Structure VetTable
            Dim Name As String
            Dim Mode As String
        End Structure
#End Region

    <STAThread()> _
    Public Sub Main()
        glAllowComboClick = True
        gcProjectName = "Pet Licensing"
        gnSetupErrorGotoTab = 0
        ' Upgrade runs once and the flag is then cleared, so later starts skip it.
        If My.Settings.NeedsUpgrade Then
            My.Settings.Upgrade()
            My.Settings.NeedsUpgrade = False
        End If

        ' The path must be read before the connection is opened, because SetupAndOpenConnection
        ' treats an empty path as an error.
        ReadINI()
        GetPrinterName()
        SetupAndOpenConnection()
        ' Cancelling the database setup leaves no connection, and start-up stops.
        If gdb Is Nothing Then Exit Sub

        ' Each check runs only if the one before it passed. A failure shows a message and lets
        ' Main return, which ends start-up without showing the main form.
        If Not File.Exists(gdb.FileName) Then
            MsgBox("The database is not found:" & Environment.NewLine & _
                   Environment.NewLine & gdb.FileName & Environment.NewLine & Environment.NewLine & _
                   "Please check the file settings or contact your network administrator.")
        ElseIf ((New FileInfo(gdb.FileName)).Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
            MsgBox("The database is marked as read only:" & Environment.NewLine & _
                   Environment.NewLine & gdb.FileName & Environment.NewLine & Environment.NewLine & _
                   "Please check the file settings or contact your network administrator.")
        ElseIf Not DatabaseCanBeWrittenTo() Then
            MsgBox("This program does not have rights to write to the following folder:" & Environment.NewLine & _
                   Environment.NewLine & gcPathToReports & Environment.NewLine & Environment.NewLine & _
                   "Please check your settings or contact your network administrator.")
        Else
            ' The preview flags are loaded only after the write check passes. The main form then
            ' runs modally, and Main returns when it closes.
            GlobalVarSetup()

            frmMain.DefInstance.ShowDialog()
        End If
    End Sub

    Public Sub ReadINI()
        gcPathToDatabase = My.Settings.Database
        ' The reports folder always sits beside the executable. Trimming the trailing separator
        ' first avoids a doubled backslash, so C:\App\ becomes C:\App\Reports\.
        gcPathToReports = String.Format("{0}\Reports\", AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar))
    End Sub

    Public Sub UpdateINI()
        My.Settings.Database = gcPathToDatabase
        My.Settings.Save()

    End Sub

Public Sub SetupAndOpenConnection()
    Try
        ' An empty path is raised as an exception so that it goes through the same recovery prompt
        ' as a failed open.
        If String.IsNullOrEmpty(gcPathToDatabase) Then Throw New Exception("Database Path Not Set.")
        gdb = New Db(String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};", gcPathToDatabase))
        gdb.Open()

    Catch ex As Exception
        ' Errors with this code, or an empty or missing path, offer to locate the database. Any
        ' other error shows its description and ends the process.
        If Err.Number = -2147467259 Or String.IsNullOrEmpty(gcPathToDatabase) Or Not File.Exists(gcPathToDatabase) Then
            gnRetVal = MsgBox(Err.Description & vbCrLf & "If you are running a network version, the program may be looking for the database.  Click yes to locate it.", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Property Tax Collection")
            If gnRetVal = MsgBoxResult.No Then
                ' Answering No closes any open connection and then ends the whole process with
                ' End.
                If gdb IsNot Nothing AndAlso gdb.State = ConnectionState.Open Then
                    gdb.Close()
                End If
                End
            Else
                Dim frm As New frmDBSetup
                If frm.ShowDialog() = DialogResult.OK Then
                    ' After OK in the setup dialog the method calls itself. It repeats until an
                    ' open succeeds, the user answers No, or the dialog is cancelled.
                    SetupAndOpenConnection()
                End If
            End If
        Else
            gnRetVal = MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Pet Licensing")
            End
        End If
    End Try
End Sub

Private Sub CheckDBfile()
    ' When only the copy named with a Temp suffix exists, it is renamed to the database path.
    If Not FileExists(gcPathToDatabase) And FileExists(gcPathToDatabase & "Temp") Then
        FileSystem.Rename(gcPathToDatabase & "temp", gcPathToDatabase)
    End If
End Sub

Public Sub GlobalVarSetup()
    ' Only the first Printer row is read, and any flag value other than 'Y' leaves preview off.
    Dim row As DataRow = gdb.SelectTable("Select * From Printer").Rows(0)
    glPreviewReports = (NoNullString(row("PreviewReports")) = "Y")
    glPreviewReceipt = (NoNullString(row("PreviewReceipt")) = "Y")
End Sub

Public Sub GetPrinterName()
    ThePrinter_Renamed.Name = My.Settings.ThePrinter
End Sub

Public Sub SavePrinterName()
    My.Settings.ThePrinter = ThePrinter_Renamed.Name
    My.Settings.Save()
End Sub

Function SetupPrinter(ByVal printers As System.Drawing.Printing.PrinterSettings.StringCollection) As Boolean
    On Error GoTo ErrHandler
    ' Only the literal name 'Default' triggers a lookup of the default printer's driver. Any other
    ' name leaves Driver as it was.
    If ThePrinter_Renamed.Name = "Default" Then
        ThePrinter_Renamed.Driver = GetDefaultPrinter(printers)
    End If

    Return True
ErrHandler:
    ' Error 91 raised during the lookup is reported as no printer being installed. Any other error
    ' shows its number and text, and both paths return False.
    If Err.Number = 91 Then
        gnRetVal = MsgBox("You must have at least one printer installed", MsgBoxStyle.Critical, "Error, no printers found")
    Else
        gnRetVal = MsgBox(Err.Description, MsgBoxStyle.Critical, "Error Number: " & Err.Number)
    End If
    Return False
End Function

Public Sub MakeSureNAverExists()
    ' The 'N/A' veterinarian is inserted only when the count is zero, so calling this again does
    ' not add a second one.
    If (0 = gdb.SelectInteger("Select count(*) From Veterinarians Where VetName = 'N/A'")) Then
        gdb.ExecuteNonQuery("Insert Into Veterinarians (VetName) Values ('N/A') ;")
    End If
End Sub

Private Function DatabaseCanBeWrittenTo() As Boolean
    Try
        ' The first Municipality name is written back with its own value, so the update proves
        ' write access without changing any data. Any exception, including one from an empty
        ' table, returns False.
        Dim m As DataUpdater = gdb.SelectUpdateable("Select * From Municipality")
        Dim s As String = CStr(m.Rows(0).Item("Municipality"))
        m.Rows(0).Item("Municipality") = s
        m.Update()
        m.Close()
        Return True
    Catch ex As Exception
        Return False
    End Try
End Function

Function VetExists(ByVal VetName As String) As Boolean
    ' This counts matches instead of fetching a row, so one or more vets with this name all give
    ' True.
    Return (0 <> gdb.SelectInteger("Select count(*) From Veterinarians Where VetName = " & Db.ToSql(VetName)))
End Function
End Module
