Imports System.Windows.Forms

''' <summary>Start-up, the connection and the Jet rules the data layer rests on.</summary>
Public Class DatabaseTests
    Inherits TestDb

    <Fact>
    Public Sub ReadINI_PutsTheReportsFolderBesideTheProgram()
        ' The expected value joins with backslashes whatever the platform's separator is; TrimEnd
        ' drops the base directory's trailing separator so that the two are not doubled.
        Assert.Equal(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & "\Reports\", modMain.gcPathToReports)
    End Sub

    <Fact>
    Public Sub Start_OpensTheTemplateCopyAndReadsThePrinterFlags()
        Assert.Equal(ConnectionState.Open, modMain.gdb.State)
        Assert.True(File.Exists(modMain.gdb.FileName))
        Assert.True(modMain.glPreviewReports)
        ' The template copy starts with an empty Municipality and exactly one veterinarian, 'N/A'.
        ' Counts come back from SQLite as Int64, hence the Long literals.
        Assert.Equal("", Scalar("Select Municipality From Municipality"))
        Assert.Equal(1L, Scalar("Select count(*) From Veterinarians Where VetName = 'N/A'"))
        ' GlobalVarSetup must read a NULL PreviewReports as False when it runs again.
        modMain.gdb.ExecuteNonQuery("Update Printer Set PreviewReports = NULL")
        modMain.GlobalVarSetup()
        Assert.False(modMain.glPreviewReports)
    End Sub

    <Fact>
    Public Sub Start_StopsWhenTheFirstDatabaseSetupIsCancelled()
        Dim opened As Db = modMain.gdb
        modMain.gdb = Nothing
        ' Clearing both leaves Main without a database path. The callback answers every message
        ' box with Yes and cancels frmDBSetup at once.
        PetLicensing.My.MySettings.Default.Database = ""
        Using answers As New Dialogs(Function(f)
                                         If Not TypeOf f Is frmDBSetup Then Return Dialogs.MessageBox(f, DialogResult.Yes)
                                         DirectCast(f, frmDBSetup).btnCancel.PerformClick()
                                         Return True
                                     End Function)
            modMain.Main()
            Assert.Contains(answers.Seen, Function(s) s.Contains("Database Path Not Set."))
        End Using
        Assert.Null(modMain.gdb)
        modMain.gdb = opened
    End Sub

    <Fact>
    Public Sub Open_OfAMissingFileFailsWithTheErrorSetupTests()
        Dim d As New Db("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Folder & "\missing.mdb;")
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() d.Open())
        Assert.Equal(-2147467259, ex.HResult)
        Assert.False(File.Exists(Path.Combine(Folder, "missing.mdb")))
    End Sub

    <Fact>
    Public Sub RecordLock_IsTakenOnceAndReleased()
        modMain.gdb.ExecuteNonQuery("Insert Into Owners (LastName, FirstName, Address) Values ('Smith', 'Ann', '1 Elm St')")
        ' Only one owner exists, so the unfiltered Selects read the row that is locked and then
        ' unlocked.
        Dim id As Integer = modMain.gdb.SelectInteger("Select OwnerID From Owners")
        Assert.True(modDatabase.CheckAndLockRecord("OWNER", id))
        Assert.Equal("Y", Scalar("Select EditMode From Owners"))
        modDatabase.UnlockRecord("OWNER", id)
        Assert.Equal("N", Scalar("Select EditMode From Owners"))
    End Sub

    <Fact>
    Public Sub Insert_ThroughDataUpdaterGetsItsNewKey()
        ' A row inserted first makes the new row's key 2, so the test can tell a key read back
        ' from a default value.
        modMain.gdb.ExecuteNonQuery("Insert Into Owners (LastName) Values ('First')")
        ' Where 1=2 returns no rows but keeps the Owners columns, which gives an empty table to
        ' add to.
        Dim upd As DataUpdater = modMain.gdb.SelectUpdateable("Select * From Owners Where 1=2", "OwnerID")
        Dim dr As DataRow = upd.NewRow()
        dr("LastName") = "Jones" : dr("FirstName") = "Bob" : dr("Address") = "2 Oak St" : dr("EditMode") = "N"
        upd.AddRow(dr)
        upd.Update()
        Dim found As Integer
        Assert.True(modDatabase.OwnerExists(found, "Jones", "Bob", "2 Oak St"))
        ' Update must write the generated OwnerID back into the added row.
        Assert.Equal(2, CInt(dr("OwnerID")))
        Assert.Equal(2, found)
        ' OwnerExists matches last name, first name and address together, so a different address
        ' finds nothing.
        Assert.False(modDatabase.OwnerExists(found, "Jones", "Bob", "3 Oak St"))
    End Sub

    <Fact>
    Public Sub DateLiteralsYearAndDate_KeepTheirJetMeaning()
        For Each d As Date In {#12/31/2025#, #12/31/2026#}
            modMain.gdb.ExecuteNonQuery("Insert Into Animals (AnimalType, Name, LicenseExp) Values ('CAT', 'Tom', " & Db.ToSql(d) & ")")
        Next
        Assert.Equal(#12/31/2026#, CDate(modMain.gdb.SelectRow("Select LicenseExp From Animals Order By AnimalID Desc")("LicenseExp")))
        ' Year() and the trailing "; " must both work, so that only the 2025 row is deleted.
        modMain.gdb.ExecuteNonQuery("Delete From Animals Where AnimalType = 'CAT' and Year(LicenseExp) = 2025; ")
        Assert.Equal(1L, Scalar("Select count(*) From Animals"))
        Assert.Equal(1L, Scalar("Select count(*) From Animals Where LicenseExp > #1/1/2026#"))
        modMain.gdb.ExecuteNonQuery("Update Animals Set LicenseExp = " & Db.ToSql(Today))
        ' Date() is the start of today, so a LicenseExp set to today is not less than it.
        Assert.Equal(0L, Scalar("Select count(*) From Animals Where LicenseExp < Date()"))
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under en-GB, a culture-formatted date would read 02/03/2026, which Jet's month-first
        ' #...# would take as 3 February. The check below expects both columns at 2 March, so
        ' ToSql of an Object and of a Date must both ignore the culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            modMain.gdb.ExecuteNonQuery("Update Animals Set LicenseDate = " & Db.ToSql(CObj(#3/2/2026#)) & ", LicenseExp = " & Db.ToSql(#3/2/2026#))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Equal(1L, Scalar("Select count(*) From Animals Where LicenseDate = #3/2/2026# and LicenseExp = #3/2/2026#"))
    End Sub

    <Fact>
    Public Sub DatabaseOptions_RefuseTheTemplateFolderInEitherSpelling()
        ' The template Data folder is tried once with forward slashes and once with backslashes,
        ' and each message is answered OK.
        For Each folder As String In {Application.StartupPath & "/Data/", Application.StartupPath.Replace("/"c, "\"c) & "\Data\"}
            Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.OK))
                Dim frm As New frmDBSetup()
                frm.Show()
                frm.txtDatabasePath.Text = folder & "PetLicensing.mdb"
                frm.btnOK.PerformClick()
                Assert.Contains("This directory is for support purposes only", String.Join(" ", answers.Seen))
                frm.Close()
            End Using
        Next
        ' Both refusals must leave the database path at the test copy.
        Assert.Equal(Path.Combine(Folder, "PetLicensing.mdb"), modMain.gcPathToDatabase)
    End Sub


    <Fact>
    Public Sub SelectStarOverSeveralTables_NamesSharedColumnsByAlias()
        modMain.gdb.ExecuteNonQuery("Insert Into ZipCodes (City, State, Zip) Values ('Town', 'ST', '01234')")
        modMain.gdb.ExecuteNonQuery("Insert Into Owners (LastName, CityStateZipID) Values ('Smith', 1)")
        modMain.gdb.ExecuteNonQuery("Insert Into Animals (OwnerID, VetID, Name) Values (1, 1, 'Rex')")
        Dim row As DataRow = modMain.gdb.SelectRow("Select * From Animals A, Owners O, Veterinarians V, ZipCodes Z Where O.CityStateZipID = Z.CityStateZipID and A.OwnerID = O.OwnerID and A.VetID = V.VetID and A.AnimalID = 1; ")
        ' OwnerID is in Animals and Owners, and VetID is in Animals and Veterinarians, so each
        ' becomes alias.column (O.OwnerID, A.VetID). Name and City each appear in only one table
        ' and keep their plain names, and no bare OwnerID column remains.
        Assert.Equal(1L, row("O.OwnerID"))
        Assert.Equal(1L, row("A.VetID"))
        Assert.Equal("Rex", row("Name"))
        Assert.Equal("Town", row("City"))
        Assert.False(row.Table.Columns.Contains("OwnerID"))
    End Sub
End Class
