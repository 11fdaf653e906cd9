Imports System.Windows.Forms

''' <summary>Reports, labels and the license, through modReports as the buttons call it.</summary>
Public Class ReportTests
    Inherits TestDb

    Private ReadOnly _printed As New StringWriter()
    Private ReadOnly _stdout As TextWriter = Console.Out

    Public Sub New()
        Data.AddOwnersAndPets()
        modMain.glPreviewReports = False
        modMain.glPreviewReceipt = False
        Console.SetOut(_printed)
    End Sub

    Private Function Printed(ByVal print As Action) As String
        _printed.GetStringBuilder().Clear()
        print()
        Return _printed.ToString().Split({"=== Printer"}, StringSplitOptions.None).Last()
    End Function

    <Fact>
    Public Sub EveryReportButton_PrintsItsReport()
        Dim reports As Action() = {Sub() DogSexSummaryByTableSplitsReport(True), Sub() DogTagNumbersForCountyReportByTagNumber(), Sub() DogTagNumbersBySelectedTagNumbersReport(),
            Sub() DogSexSummaryByTableSplitsReportByTagNumbers(True), Sub() DepositReport(), Sub() DepositReportByLicenseDateRange(), Sub() DogLateFeesReport(),
            Sub() OwnersWithoutPetsReport(), Sub() DogOwnersReport(), Sub() DogOwnersSemiCondensedReport(), Sub() DogOwnersCondensedReport(), Sub() DogSexSummaryReport(),
            Sub() DogsByStreetNameReport(), Sub() DogsNotLicensedReport(), Sub() DogsNotLicensedCondensedReport(), Sub() RabiesExpirationReport(), Sub() CommentsReport(),
            Sub() DogsByBreedReport(), Sub() DuplicateDogsReport(), Sub() CatTagNumbersReport(), Sub() CatTagNumbersBySelectedTagNumbersReport(), Sub() CatOwnersReport(),
            Sub() CatsNotLicensedReport(), Sub() CatSexSummaryReport()}
        For Each report As Action In reports
            Assert.Contains("record(s)", Printed(report))
        Next
        Dim owners As String = Printed(Sub() DogOwnersReport())
        Assert.Contains("REX", owners) : Assert.Contains("MAX", owners) : Assert.DoesNotContain("TOM", owners)
        Dim deposit As String = Printed(Sub() DepositReport())
        Assert.Contains("Total TotalPaid: $22.00", deposit)
        Assert.Contains("Total Split1: $12.00", deposit)
        Dim notLicensed As String = Printed(Sub() DogsNotLicensedReport())
        Assert.Contains("MAX", notLicensed) : Assert.Contains("1 record(s)", notLicensed)
    End Sub

    <Fact>
    Public Sub Preview_ShowsTheReportInTheViewer()
        modMain.glPreviewReports = True
        Dim shown As String = ""
        Using answers As New Dialogs(Function(f)
                                         If Not TypeOf f Is frmReportViewer Then Return False
                                         shown = DirectCast(f, frmReportViewer).crvReport.Controls(0).Text
                                         f.Close()
                                         Return True
                                     End Function)
            DogSexSummaryReport()
        End Using
        Assert.Contains("MALE", shown)
        Assert.Contains("$20.00", shown)
        Assert.DoesNotContain("NEUTERED", shown)
    End Sub

    <Fact>
    Public Sub AddressLabels_GiveOneLabelPerOwner()
        Dim labels As String = Printed(Sub() frmMain.DefInstance.AddressLabels(False, "DOG"))
        Assert.Contains("SMITH", labels)
        Assert.Contains("1 record(s)", labels)
        Assert.Contains("0 record(s)", Printed(Sub() frmMain.DefInstance.AddressLabels(True, "DOG")))
        modMain.gdb.ExecuteNonQuery("Update Animals Set LicenseExp = #12/31/2020# Where Name = 'REX'")
        Dim unlicensed As String = Printed(Sub() frmMain.DefInstance.AddressLabels(True, "DOG"))
        Assert.Contains("12/31/2020", unlicensed) : Assert.Contains("SMITH", unlicensed)
        Assert.Contains("JONES", Printed(Sub() frmMain.DefInstance.AddressLabels(False, "CAT")))
    End Sub

    <Fact>
    Public Sub License_PrintsTheCopiesAskedForOfJustThatPet()
        Dim pet As New frmPet(Nothing, New modMain.Animal With {.Mode = "VIEW"})
        _printed.GetStringBuilder().Clear()
        pet.PrintLicense(1, 2)
        Dim text As String = _printed.ToString()
        Assert.Equal(2, text.Split({"=== Printer"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("REX", text) : Assert.Contains("SPRINGFIELD", text) : Assert.Contains("JANE DOE", text)
        Assert.DoesNotContain("MAX", text)
    End Sub

    <Fact>
    Public Sub RecordSelection_NarrowsToTheRecordsNamed()
        Dim owners As String = Printed(Sub() OwnersReport(2))
        Assert.Contains("JONES", owners) : Assert.DoesNotContain("SMITH", owners)
        Dim pets As String = Printed(Sub() PetsReport("{Animals.SexID} = 2"))
        Assert.Contains("TOM", pets) : Assert.DoesNotContain("REX", pets)
        Dim expired As String = Printed(Sub() PetsReport("{Animals.LicenseExp} < " & CRtoDate("6/1/2026")))
        Assert.Contains("MAX", expired) : Assert.Contains("1 record(s)", expired)
        Assert.ThrowsAny(Of Exception)(Sub() CreateReport("Missing.rpt"))
    End Sub

    Public Overrides Sub Dispose()
        Console.SetOut(_stdout)
        MyBase.Dispose()
    End Sub
End Class
