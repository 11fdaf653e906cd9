<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts on a fresh copy of the template database, connected the way modMain connects.
''' </summary>
Public MustInherit Class TestDb
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own uniquely named temp folder, so no copy of the database is
    ''' ever shared.
    ''' </summary>
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "pl-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        ' The template file must ship in the Data folder under the test output directory.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "PetLicensing.mdb"), Path.Combine(Folder, "PetLicensing.mdb"))
        ' ReadINI runs before the path is set, so the test path replaces whatever the INI
        ' supplies.
        modMain.ReadINI()
        modMain.gcPathToDatabase = Path.Combine(Folder, "PetLicensing.mdb")
        modMain.gcProjectName = "Pet Licensing"
        ' The connection has to be open before GlobalVarSetup runs, because tests expect it to
        ' load globals such as the preview settings.
        modMain.SetupAndOpenConnection()
        modMain.GlobalVarSetup()
    End Sub

    Protected Function Scalar(ByVal sql As String) As Object
        ' Counts come back from the provider as Long, which is why the tests compare them with
        ' values such as 2L.
        Return modMain.gdb.ExecuteScalar(sql)
    End Function

    ''' <summary>
    ''' The method is Overridable so subclasses can undo their own setup first.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ' The connection is closed before the folder is deleted, since an open database file can
        ' block the delete.
        modMain.gdb.Close()
        Directory.Delete(Folder, True)
    End Sub
End Class

Public Module Data
    ''' <summary>Two zip codes, two owners, dog and cat sex types with splits, and three pets.</summary>
    Public Sub AddOwnersAndPets()
        ' The inserts depend on this order: zip codes and owners get IDs 1 and 2, and the sex
        ' types get IDs 1 (MALE) and 2 (NEUTERED), which the later inserts reference. VetID 1 is
        ' the template's N/A vet.
        For Each sql As String In {
            "Update Municipality Set Municipality = 'SPRINGFIELD', TreasurersName = 'JANE DOE', Address = '1 MAIN ST', City = 'SPRINGFIELD', State = 'IL', Zip = '62701', County = 'SANGAMON'",
            "Insert Into ZipCodes (City, State, Zip) Values ('SPRINGFIELD', 'IL', '62701')",
            "Insert Into ZipCodes (City, State, Zip) Values ('CHATHAM', 'IL', '62629')",
            "Insert Into Owners (LastName, FirstName, Address, CityStateZipID, Phone) Values ('SMITH', 'ANN', '12 ELM ST', 1, '5551234567')",
            "Insert Into Owners (LastName, FirstName, Address, CityStateZipID, Phone) Values ('JONES', 'BOB', '40 OAK AVE', 2, '5559876543')",
            "Insert Into SexTypesFeesAllocations (SexType, AnimalType, Fee, Split1, Split1Desc, Split2, Split2Desc) Values ('MALE', 'DOG', 10, 6, 'COUNTY', 4, 'TOWN')",
            "Insert Into SexTypesFeesAllocations (SexType, AnimalType, Fee) Values ('NEUTERED', 'CAT', 5)",
            "Insert Into Animals (OwnerID, AnimalType, Name, Breed, SexID, TagNum, VetID, LicenseFee, LateFee, TotalPaid, LicenseDate, LicenseExp) Values (1, 'DOG', 'REX', 'BEAGLE', 1, 7, 1, 10, 2, 12, '2026-03-02 00:00:00', '2099-12-31 00:00:00')",
            "Insert Into Animals (OwnerID, AnimalType, Name, Breed, SexID, TagNum, VetID, LicenseFee, LateFee, TotalPaid, LicenseExp) Values (1, 'DOG', 'MAX', 'BOXER', 1, 8, 1, 10, 0, 10, '2025-12-31 00:00:00')",
            "Insert Into Animals (OwnerID, AnimalType, Name, SexID, TagNum, VetID, LicenseFee, TotalPaid) Values (2, 'CAT', 'TOM', 2, 7, 1, 5, 5)"}
            modMain.gdb.ExecuteNonQuery(sql)
        Next
    End Sub
End Module
