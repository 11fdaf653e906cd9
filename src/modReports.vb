' Loads report files from the reports folder, points their tables at the current database, and
' then previews or prints them. Each report routine builds a ReportDocument with CreateReport and
' hands it to Print. CreateReport applies the database path as the server and database name for
' every table. Print applies the database name again through SetReportDatabase, then shows the
' viewer when glPreviewReports is set, or else sends one copy to the configured printer. A few
' routines set a record selection formula first, and CRtoDate formats a date as a Date() literal
' for such formulas.
Imports Microsoft.VisualBasic.Compatibility

Module modReports
    Sub OwnersWithoutPetsReport()
        ' The .rpt name picks a file in gcPathToReports. Output follows the global preview
        ' setting, as it does for most routines below.
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("OwnersWithoutPets.rpt")
        Print(oReport)
    End Sub

    Sub DepositReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("Deposit.rpt")
        Print(oReport)
    End Sub

    Sub DepositReportByLicenseDateRange()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DepositByLicenseDateRange.rpt")
        Print(oReport)
    End Sub

    Sub DogOwnersCondensedReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogOwnersCondensed.rpt")
        Print(oReport)
    End Sub

    Sub DogOwnersSemiCondensedReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogOwnersSemiCondensed.rpt")
        Print(oReport)
    End Sub

    Sub DogSexSummaryByTableSplitsReport(Optional ByVal Prev As Boolean = False)
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogSexSummaryByTableSplits.rpt")
        Print(oReport)
    End Sub

    Sub DogSexSummaryByTableSplitsReportByTagNumbers(Optional ByVal Prev As Boolean = False)
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogSexSummaryByTableSplitsByTagNumbers.rpt")
        Print(oReport)
    End Sub

    Sub DogsNotLicensedCondensedReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogsNotLicensedCondensed.rpt")
        Print(oReport)
    End Sub

    Sub DogTagNumbersCondensedReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogTagNumbersCondensed.rpt")
        Print(oReport)
    End Sub

    Sub DogTagNumbersForCountyReportByTagNumber()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogTagNumbersForCountyByTagNumber.rpt")
        Print(oReport)
    End Sub

    Sub DogsByStreetNameReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogsByStreetName.rpt")
        Print(oReport)
    End Sub

    Sub DogTagNumbersForCountyReportByDateRange(Optional ByVal Prev As Boolean = False)
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogTagNumbersForCountyByDateRange.rpt")
        ' When Prev is False the report first goes through Print. In both cases it is then opened
        ' in the viewer.
        If Not Prev Then
            Print(oReport)
        End If
        PrintPreview(oReport)
    End Sub

    Sub RabiesExpirationReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("RabiesExpiration.rpt")
        Print(oReport)
    End Sub

    Sub DogSexSummaryReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogSexSummary.rpt")
        Print(oReport)
    End Sub

    Sub CatSexSummaryReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("CatSexSummary.rpt")
        Print(oReport)
    End Sub

    Sub DogTagNumbersReport(Optional ByVal Prev As Boolean = False)
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogTagNumbers.rpt")
        ' This routine always opens the viewer and bypasses Print, so glPreviewReports and
        ' SetReportDatabase are not applied. Only the logon info from CreateReport is used.
        PrintPreview(oReport)
    End Sub

    Sub CatTagNumbersReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("CatTagNumbers.rpt")
        Print(oReport)
    End Sub

    Sub DogTagNumbersBySelectedTagNumbersReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogTagNumbersBySelectedTagNumbers.rpt")
        Print(oReport)
    End Sub

    Sub CatTagNumbersBySelectedTagNumbersReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("CatTagNumbersBySelectedTagNumbers.rpt")
        Print(oReport)
    End Sub

    Sub DogTagNumbersSemiCondensedReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogTagNumbersSemiCondensed.rpt")
        Print(oReport)
    End Sub

    Sub DogOwnersReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogOwners.rpt")
        Print(oReport)
    End Sub

    Sub CatOwnersReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("CatOwners.rpt")
        Print(oReport)
    End Sub

    Sub DogsNotLicensedReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogsNotLicensed.rpt")
        Print(oReport)
    End Sub

    Sub CatsNotLicensedReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("CatsNotLicensed.rpt")
        Print(oReport)
    End Sub

    Sub DogLateFeesReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogLateFees.rpt")
        Print(oReport)
    End Sub

    Sub CommentsReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("Comments.rpt")
        Print(oReport)
    End Sub

    Sub DogsByBreedReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DogsByBreed.rpt")
        Print(oReport)
    End Sub

    Sub DuplicateDogsReport()
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("DuplicateDogs.rpt")
        Print(oReport)
    End Sub

    Sub OwnersReport(ByVal Key As Integer)
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("Owners.rpt")
        ' Limits the report to owners with this CityStateZipID. For example, Key 12 gives the
        ' formula {Owners.CityStateZipID} = 12.
        oReport.RecordSelectionFormula = "{Owners.CityStateZipID} = " & Key
        Print(oReport)
    End Sub

    Sub PetsReport(ByVal Formula As String)
        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = CreateReport("Pets.rpt")
        oReport.FileName = gcPathToReports & "Pets.rpt"
        ' Formula is passed through unchanged, so the caller must supply valid selection syntax,
        ' for example with date literals built by CRtoDate.
        oReport.RecordSelectionFormula = Formula
        Print(oReport)
    End Sub

    Function CRtoDate(ByVal dt As String) As String
            ' Returns dt as Date(year,month,day), with a four-digit year and two-digit month and
            ' day, which is the form the selection formulas use for date literals.
            CRtoDate = "Date(" & VB6.Format(dt, "YYYY,MM,DD") & ")"
    End Function

    ''' <summary>
    ''' This call blocks until the viewer closes and then disposes the form. The report object
    ''' itself is left to the caller.
    ''' </summary>
    Sub PrintPreview(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim frm As New frmReportViewer
        frm.Report = Report
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Sub PrintDirect(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' 'Default' keeps the printer stored in the report. Any other saved name overrides it.
        If My.Settings.ThePrinter <> "Default" Then
            Report.PrintOptions.PrinterName = My.Settings.ThePrinter
        End If
        ' Prints one collated copy. A start page and end page of 0 request all pages.
        Report.PrintToPrinter(1, True, 0, 0)
    End Sub

    Public Function CreateReport(ByVal FileName As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Dim oReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Load reads the file from the reports folder, so a missing .rpt fails here before any
        ' table is set up.
        oReport.Load(gcPathToReports & FileName)
        Dim oTable As CrystalDecisions.CrystalReports.Engine.Table
        Dim oConInfo As CrystalDecisions.Shared.TableLogOnInfo
        ' Each table gets new logon info that uses the database path as both server and database
        ' name, so the report reads the file the program has open instead of the one stored in the
        ' report.
        For Each oTable In oReport.Database.Tables
            oConInfo = New CrystalDecisions.Shared.TableLogOnInfo
            oConInfo.ConnectionInfo.ServerName = gcPathToDatabase
            oConInfo.ConnectionInfo.DatabaseName = gcPathToDatabase
            oTable.ApplyLogOnInfo(oConInfo)
        Next
        Return oReport

    End Function

    Sub Print(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' The database name is applied again before output. Routines that call PrintPreview
        ' directly skip this step.
        SetReportDatabase(Report)
        ' GlobalVarSetup loads glPreviewReports from the Printer table at start-up.
        If glPreviewReports Then
            PrintPreview(Report)
        Else
            PrintDirect(Report)
        End If
    End Sub


    Sub SetReportDatabase(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim oTable As CrystalDecisions.CrystalReports.Engine.Table
        Dim oConInfo As CrystalDecisions.Shared.TableLogOnInfo
        ' Unlike CreateReport, only DatabaseName is set here, and ServerName is not assigned in
        ' the new logon info.
        For Each oTable In Report.Database.Tables
            oConInfo = New CrystalDecisions.Shared.TableLogOnInfo
            oConInfo.ConnectionInfo.DatabaseName = gcPathToDatabase
            oTable.ApplyLogOnInfo(oConInfo)
        Next
    End Sub

End Module
