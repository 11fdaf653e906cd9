''' <summary>
''' Each test starts on a fresh copy of the template database, connected the way modMain connects.
''' </summary>
Public MustInherit Class TestDb
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "pl-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "PetLicensing.mdb"), Path.Combine(Folder, "PetLicensing.mdb"))
        modMain.ReadINI()
        modMain.gcPathToDatabase = Path.Combine(Folder, "PetLicensing.mdb")
        modMain.gcProjectName = "Pet Licensing"
        modMain.SetupAndOpenConnection()
        modMain.GlobalVarSetup()
    End Sub

    Protected Function Scalar(ByVal sql As String) As Object
        Return modMain.gdb.ExecuteScalar(sql)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        modMain.gdb.Close()
        Directory.Delete(Folder, True)
    End Sub
End Class
