Imports System.Windows.Forms

''' <summary>Reports, labels and the license, through modReports as the buttons call it.</summary>
Public Class ReportTests
    Inherits TestDb

    ''' <summary>
    ''' This field initializer runs before the constructor body, so the real console is saved before
    ''' it is redirected.
    ''' </summary>
    Private ReadOnly _printed As New StringWriter()
    Private ReadOnly _stdout As TextWriter = Console.Out

    Public Sub New()
        Data.AddOwnersAndPets()
        ' Both previews are turned off, so every report goes to the printer output on the console.
        modMain.glPreviewReports = False
        modMain.glPreviewReceipt = False
        Console.SetOut(_printed)
    End Sub

    Private Function Printed(ByVal print As Action) As String
        ' The buffer is cleared first so earlier output cannot match. Only the text after the last
        ' "=== Printer" marker is returned, the last print job. If there is no marker, all the
        ' output is returned.
        _printed.GetStringBuilder().Clear()
        print()
        Return _printed.ToString().Split({"=== Printer"}, StringSplitOptions.None).Last()
    End Function

    ''' <summary>Answers a report's prompt: a tag prompt with the tag, a date prompt with the date.</summary>
    Private Shared Function Prompt(ByVal f As Form, ByVal tag As String, ByVal day As String) As Boolean
        ' The prompt's labels decide the answer: a label that mentions "tag" gets the tag, and any
        ' other prompt gets the date. InputBox declines forms that are not input boxes.
        Dim text As String = String.Join(" ", f.Controls.OfType(Of Label)().Select(Function(l) l.Text))
        Return Dialogs.InputBox(f, If(text.Contains("tag"), tag, day))
    End Function

    <Fact>
    Public Sub EveryReportButton_PrintsItsReport()
        ' The tag 7 and the date 3/2/2026 match REX, the only pet with a license date.
        Using answers As New Dialogs(Function(f) Prompt(f, "7", "3/2/2026"))
        Dim reports As Action() = {Sub() DogSexSummaryByTableSplitsReport(True), Sub() DogTagNumbersForCountyReportByTagNumber(), Sub() DogTagNumbersBySelectedTagNumbersReport(),
            Sub() DogSexSummaryByTableSplitsReportByTagNumbers(True), Sub() DepositReport(), Sub() DepositReportByLicenseDateRange(), Sub() DogLateFeesReport(),
            Sub() OwnersWithoutPetsReport(), Sub() DogOwnersReport(), Sub() DogOwnersSemiCondensedReport(), Sub() DogOwnersCondensedReport(), Sub() DogSexSummaryReport(),
            Sub() DogsByStreetNameReport(), Sub() DogsNotLicensedReport(), Sub() DogsNotLicensedCondensedReport(), Sub() RabiesExpirationReport(), Sub() CommentsReport(),
            Sub() DogsByBreedReport(), Sub() DuplicateDogsReport(), Sub() CatTagNumbersReport(), Sub() CatTagNumbersBySelectedTagNumbersReport(), Sub() CatOwnersReport(),
            Sub() CatsNotLicensedReport(), Sub() CatSexSummaryReport()}
        For Each report As Action In reports
            ' Each report is expected to end with a record count, so a report that fails to print
            ' shows up here.
            Assert.Contains("record(s)", Printed(report))
        Next
        Dim owners As String = Printed(Sub() DogOwnersReport())
        ' Only dogs are expected on the dog owners report, so the cat TOM is left out.
        Assert.Contains("REX", owners) : Assert.Contains("MAX", owners) : Assert.DoesNotContain("TOM", owners)
        Dim deposit As String = Printed(Sub() DepositReport())
        Assert.Contains("REX", deposit) : Assert.DoesNotContain("MAX", deposit)
        ' The totals come from REX alone: TotalPaid of 12, and Split1 of 6 from the MALE dog row.
        Assert.Contains("Total TotalPaid: $12.00", deposit)
        Assert.Contains("Total Split1: $6.00", deposit)
        Assert.Contains("REX", Printed(Sub() DepositReportByLicenseDateRange()))
        Dim notLicensed As String = Printed(Sub() DogsNotLicensedReport())
        ' MAX expired at the end of 2025, so it is the one unlicensed dog.
        Assert.Contains("MAX", notLicensed) : Assert.Contains("1 record(s)", notLicensed)
        End Using
    End Sub

    <Fact>
    Public Sub RangePrompt_RefusesANonNumberAndCancelShowsNothing()
        ' The answers are used in order across the runs below. "abc" is refused, "8" and "8" give
        ' the tag range, the empty answers cancel, and the two dates feed the date-range report.
        Dim answers As New Queue(Of String)({"abc", "8", "8", "", "", "3/3/2026", "12/31/2026"})
        Dim viewed As Boolean
        Using seen As New Dialogs(Function(f)
                                      ' Mono counts the viewer visible while its Load asks; it is shown once it has the report.
                                      If TypeOf f Is frmReportViewer Then
                                          ' The viewer is skipped until its report text is filled
                                          ' in.
                                          If DirectCast(f, frmReportViewer).crvReport.Controls(0).Text = "" Then Return False
                                          viewed = True : f.Close() : Return True
                                      End If
                                      If Dialogs.MessageBox(f, DialogResult.OK) Then Return True
                                      ' Peek is used here and Dequeue only after an input box has
                                      ' taken the answer, so a message box or another form never
                                      ' uses up an answer.
                                      If Not Dialogs.InputBox(f, answers.Peek()) Then Return False
                                      answers.Dequeue()
                                      Return True
                                  End Function)
            Dim deposit As String = Printed(Sub() DepositReport())
            Assert.Contains("""abc"" is not a tag number.", String.Join(" ", seen.Seen))
            Assert.Contains("MAX", deposit) : Assert.DoesNotContain("REX", deposit)
            ' Cancelled prompts are expected to print nothing at all, not even a record count.
            Assert.DoesNotContain("record(s)", Printed(Sub() DepositReport()))
            modMain.glPreviewReports = True
            DogSexSummaryByTableSplitsReport(True)
            ' With the preview on, the run that gets a cancelled prompt is expected never to show
            ' the viewer.
            Assert.False(viewed)
            DogTagNumbersForCountyReportByDateRange(True)
            Assert.True(viewed)
        End Using
    End Sub

    <Fact>
    Public Sub DogsByStreetName_SortsByStreetThenHouseNumber()
        modMain.gdb.ExecuteNonQuery("Update Owners Set Address = '5 BIRCH LN' Where LastName = 'JONES'")
        ' Making TOM a dog brings the JONES household into the dog report.
        modMain.gdb.ExecuteNonQuery("Update Animals Set AnimalType = 'DOG' Where Name = 'TOM'")
        modMain.gdb.ExecuteNonQuery("Insert Into Owners (LastName, FirstName, Address, CityStateZipID) Values ('DAVIS', 'DAN', '9 ELM ST', 1)")
        modMain.gdb.ExecuteNonQuery("Insert Into Animals (OwnerID, AnimalType, Name, SexID, VetID) Values (3, 'DOG', 'BO', 1, 1)")
        Dim report As String = Printed(Sub() DogsByStreetNameReport())
        ' The order checks sorting by street name and then by house number as a number. As text,
        ' "12" would come before "9", yet 9 ELM ST must come before 12 ELM ST.
        Assert.True(report.IndexOf("5 BIRCH LN") < report.IndexOf("9 ELM ST") AndAlso report.IndexOf("9 ELM ST") < report.IndexOf("12 ELM ST"), report)
    End Sub


    <Fact>
    Public Sub Preview_ShowsTheReportInTheViewer()
        modMain.glPreviewReports = True
        Dim shown As String = ""
        Using answers As New Dialogs(Function(f)
                                         If Not TypeOf f Is frmReportViewer Then Return False
                                         ' The viewer's first inner control holds the report text.
                                         ' The form is closed here because it is modal and would
                                         ' otherwise block the report call.
                                         shown = DirectCast(f, frmReportViewer).crvReport.Controls(0).Text
                                         f.Close()
                                         Return True
                                     End Function)
            DogSexSummaryReport()
        End Using
        Assert.Contains("MALE", shown)
        ' REX and MAX are both MALE dogs at 10 each, so the male total is $20.00.
        Assert.Contains("$20.00", shown)
        ' NEUTERED is a cat sex type, so it stays off the dog summary.
        Assert.DoesNotContain("NEUTERED", shown)
    End Sub

    <Fact>
    Public Sub AddressLabels_GiveOneLabelPerOwner()
        ' SMITH has two dogs but is expected to get one label, so the count is 1.
        Dim labels As String = Printed(Sub() frmMain.DefInstance.AddressLabels(False, "DOG"))
        Assert.Contains("SMITH", labels)
        Assert.Contains("1 record(s)", labels)
        Assert.Contains("0 record(s)", Printed(Sub() frmMain.DefInstance.AddressLabels(True, "DOG")))
        ' Once REX's expiry is in the past, the True run is expected to produce SMITH's label with
        ' that date.
        modMain.gdb.ExecuteNonQuery("Update Animals Set LicenseExp = #12/31/2020# Where Name = 'REX'")
        Dim unlicensed As String = Printed(Sub() frmMain.DefInstance.AddressLabels(True, "DOG"))
        Assert.Contains("12/31/2020", unlicensed) : Assert.Contains("SMITH", unlicensed)
        Assert.Contains("JONES", Printed(Sub() frmMain.DefInstance.AddressLabels(False, "CAT")))
    End Sub

    <Fact>
    Public Sub License_PrintsTheCopiesAskedForOfJustThatPet()
        Dim pet As New frmPet(Nothing, New modMain.Animal With {.Mode = "VIEW"})
        _printed.GetStringBuilder().Clear()
        ' The license is expected twice, once per printer marker. The split leaves one more piece
        ' than there are markers, hence the minus 1.
        pet.PrintLicense(1, 2)
        Dim text As String = _printed.ToString()
        Assert.Equal(2, text.Split({"=== Printer"}, StringSplitOptions.None).Length - 1)
        ' The municipality and treasurer come from the fixture's Municipality row.
        Assert.Contains("REX", text) : Assert.Contains("SPRINGFIELD", text) : Assert.Contains("JANE DOE", text)
        Assert.DoesNotContain("MAX", text)
    End Sub

    <Fact>
    Public Sub RecordSelection_NarrowsToTheRecordsNamed()
        Dim owners As String = Printed(Sub() OwnersReport(2))
        Assert.Contains("JONES", owners) : Assert.DoesNotContain("SMITH", owners)
        ' The selection formulas use {Table.Field} names. SexID 2 is the fixture's second sex
        ' type, which only TOM has.
        Dim pets As String = Printed(Sub() PetsReport("{Animals.SexID} = 2"))
        Assert.Contains("TOM", pets) : Assert.DoesNotContain("REX", pets)
        Dim expired As String = Printed(Sub() PetsReport("{Animals.LicenseExp} < " & CRtoDate("6/1/2026")))
        ' REX expires in 2099 and TOM has no expiry, so only MAX is before 6/1/2026.
        Assert.Contains("MAX", expired) : Assert.Contains("1 record(s)", expired)
        ' A report file that does not exist is expected to raise an exception.
        Assert.ThrowsAny(Of Exception)(Sub() CreateReport("Missing.rpt"))
    End Sub

    Public Overrides Sub Dispose()
        ' The console is restored before the base class closes the database and deletes the
        ' folder.
        Console.SetOut(_stdout)
        MyBase.Dispose()
    End Sub
End Class
