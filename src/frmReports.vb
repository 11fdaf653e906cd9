''' <summary>
''' Serves as a menu of report buttons: each Click handler forwards straight to one report routine,
''' or to AddressLabels on frmMain's default instance, and returns without looking at any result.
''' The handlers keep no fields and share no state, so buttons can be clicked in any order and each
''' runs on its own. Address labels come in four variants built from two arguments, a Boolean flag
''' and the species string "DOG" or "CAT". On load the form resets SSTab1 to its first tab, and
''' cmdExit closes the form.
''' </summary>
Friend Class frmReports
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The four address-label handlers differ only in their arguments. Here False is paired with
    ''' "DOG", and the handlers for the unlicensed buttons pass True instead, so the flag alone
    ''' separates the all-animals run from the unlicensed run.
    ''' </summary>
    Private Sub cmdAddressLabelsForAllDogs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddressLabelsForAllDogs.Click
        frmMain.DefInstance.AddressLabels(False, "DOG")
		
	End Sub

    Private Sub cmdAddressLabelsForUnlicensedDogs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddressLabelsForUnlicensedDogs.Click
        frmMain.DefInstance.AddressLabels(True, "DOG")
		
	End Sub
	
    ''' <summary>
    ''' Cat labels use the same routine as dog labels. The species is chosen only by this string
    ''' literal, so its exact spelling here decides which animals AddressLabels is asked for.
    ''' </summary>
    Private Sub cmdCatAddressLabelsAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCatAddressLabelsAll.Click
        frmMain.DefInstance.AddressLabels(False, "CAT")
		
	End Sub
	
    Private Sub cmdCatAddressLabelsNotLicensed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCatAddressLabelsNotLicensed.Click
        frmMain.DefInstance.AddressLabels(True, "CAT")
		
	End Sub
	
    Private Sub cmdCatOwners_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCatOwners.Click
        CatOwnersReport()

    End Sub
	
    Private Sub cmdCatSexSummary_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCatSexSummary.Click
        CatSexSummaryReport()

    End Sub

    Private Sub cmdCatsNotLicensed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCatsNotLicensed.Click
        CatsNotLicensedReport()

    End Sub
	
    Private Sub cmdCatTagNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCatTagNumbers.Click
        CatTagNumbersReport()
	End Sub
	
    ''' <summary>
    ''' Unlike cmdCatTagNumbers above, this button does not pass a flag to a shared routine; it
    ''' calls a separate routine for the run selected by tag numbers.
    ''' </summary>
    Private Sub cmdCatTagNumbersSelectedByTagNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCatTagNumbersSelectedByTagNumbers.Click
        CatTagNumbersBySelectedTagNumbersReport()

    End Sub

    Private Sub cmdComment_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdComment.Click
        CommentsReport()

    End Sub
	
    Private Sub cmdDeposit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeposit.Click
        DepositReport()

    End Sub

    ''' <summary>
    ''' Deposit reports have two entry points, cmdDeposit and this date-range button. Each calls its
    ''' own routine, and neither passes anything from this form.
    ''' </summary>
    Private Sub cmdDepositByLicenseDateRange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDepositByLicenseDateRange.Click
        DepositReportByLicenseDateRange()
		
	End Sub
	
    Private Sub cmdDogOwners_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogOwners.Click
        DogOwnersReport()
	End Sub
	
    Private Sub cmdDogOwnersCondensed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogOwnersCondensed.Click
        DogOwnersCondensedReport()
		
	End Sub
	
    Private Sub cmdDogOwnersSemiCondensed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogOwnersSemiCondensed.Click
        DogOwnersSemiCondensedReport()
		
	End Sub
	
    Private Sub cmdDogsByBreed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogsByBreed.Click
        DogsByBreedReport()

    End Sub

    Private Sub cmdDogsByStreetName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogsByStreetName.Click
        DogsByStreetNameReport()

    End Sub

    Private Sub cmdDogSexSummary_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogSexSummary.Click
        DogSexSummaryReport()
	End Sub
	
    ''' <summary>
    ''' Every report routine that this form calls with a Boolean argument receives True. That covers
    ''' this call and the three after it, so any behaviour those routines tie to False is not
    ''' reached from these buttons.
    ''' </summary>
    Private Sub cmdDogSexSummaryByTableSplits_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogSexSummaryByTableSplits.Click
        DogSexSummaryByTableSplitsReport(True)

    End Sub
	
    Private Sub cmdDogSexSummaryByTableSplitsByTagNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogSexSummaryByTableSplitsByTagNumbers.Click
        DogSexSummaryByTableSplitsReportByTagNumbers(True)

    End Sub

    Private Sub cmdDogsNotLicensed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogsNotLicensed.Click
        DogsNotLicensedReport()

    End Sub
	
    Private Sub cmdDogsNotLicensedCondensed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogsNotLicensedCondensed.Click
        DogsNotLicensedCondensedReport()
		
	End Sub
	
    Private Sub cmdDogTagNumbersBySelectedTagNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogTagNumbersBySelectedTagNumbers.Click
        DogTagNumbersBySelectedTagNumbersReport()

    End Sub
	
    Private Sub cmdDogTagNumbersForCountyByDateRange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogTagNumbersForCountyByDateRange.Click
        DogTagNumbersForCountyReportByDateRange(True)

    End Sub
	
    ''' <summary>
    ''' The county tag report by tag number is called with no argument, while its date-range
    ''' counterpart above is passed True.
    ''' </summary>
    Private Sub cmdDogTagNumbersForCountyByTagNumber_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDogTagNumbersForCountyByTagNumber.Click
        DogTagNumbersForCountyReportByTagNumber()

    End Sub

    Private Sub cmdDuplicateDogs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDuplicateDogs.Click
        DuplicateDogsReport()

    End Sub

    ''' <summary>
    ''' Closing is the only action here that changes the form itself; every other button just
    ''' forwards to a report routine or to frmMain.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        Me.Close()

    End Sub
	
    Private Sub cmdLateFees_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLateFees.Click
        DogLateFeesReport()

    End Sub

    Private Sub cmdOwnersWithoutPets_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOwnersWithoutPets.Click
        OwnersWithoutPetsReport()

    End Sub
	
    Private Sub cmdRabiesExp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRabiesExp.Click
        RabiesExpirationReport()
		
	End Sub
	
    Private Sub cmdTagNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTagNumbers.Click
        DogTagNumbersReport(True)

    End Sub

    ''' <summary>
    ''' Setting the index to 0 on every Load makes SSTab1 open on its first tab, so the tab shown at
    ''' opening does not depend on the selection set in the designer.
    ''' </summary>
    Private Sub frmReports_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SSTab1.SelectedIndex = 0

    End Sub
	
	
End Class
