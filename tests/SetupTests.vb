Imports System.Windows.Forms

''' <summary>System Setup, its tables and maintenance buttons, backup, restore and About.</summary>
Public Class SetupTests
    Inherits TestDb

    Public Sub New()
        Data.AddOwnersAndPets()
    End Sub

    ''' <summary>
    ''' First throws if no item has the text, which makes a missing row fail the test.
    ''' </summary>
    Private Shared Function Item(ByVal list As ListView, ByVal text As String) As ListViewItem
        Return list.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = text)
    End Function

    <Fact>
    Public Sub Save_WritesEveryTabAndRepricesThePets()
        ' A NULL PreviewReceipt is expected to be saved back as N.
        modMain.gdb.ExecuteNonQuery("Update Printer Set PreviewReceipt = NULL")
        Dim frm As New frmSystemSetup()
        frm.Show()
        Assert.Equal("SPRINGFIELD", frm.txtMunicipality.Text)
        frm.txtMunicipality.Text = "CHATHAM"
        frm.chkPreviewReports.Checked = False
        frm.lstZipCodeTable.Items.Add(New ListViewItem({"ROCHESTER", "IL", "62563"}))
        frm.lstVetNameTable.Items.Add("DR. HOOF")
        ' Sub-item 2 is the fee column of the sex type list.
        Item(frm.lstSexTypesAndFees, "MALE").SubItems(2).Text = "$20.00"
        frm.txtStartingDogTagNumber.Text = "100"
        frm.Save("")
        Assert.Equal("CHATHAM", Scalar("Select Municipality From Municipality"))
        Assert.Equal("NN", Scalar("Select PreviewReports || PreviewReceipt From Printer"))
        Assert.False(modMain.glPreviewReports)
        Assert.Equal(3L, Scalar("Select count(*) From ZipCodes"))
        ' The template's N/A vet plus DR. HOOF makes 2 vets.
        Assert.Equal(2L, Scalar("Select count(*) From Veterinarians"))
        Assert.Equal(100L, Scalar("Select StartingDogTagNumber From TagNumbers"))
        ' REX is repriced to the new MALE fee of 20 plus its late fee of 2, which is 22. TOM's sex
        ' type was not edited, so TOM keeps 5.
        Assert.Equal(22D, modMain.gdb.SelectRow("Select TotalPaid From Animals Where Name = 'REX'")("TotalPaid"))
        Assert.Equal(5D, modMain.gdb.SelectRow("Select TotalPaid From Animals Where Name = 'TOM'")("TotalPaid"))
        frm.Close()
        ' Closing the form is expected to release the Municipality edit mark, so this check has to
        ' come after Close.
        Assert.Equal("N", Scalar("Select EditMode From Municipality"))
    End Sub

    <Fact>
    Public Sub SaveTables_DeleteWhatWasTakenOffTheList()
        modMain.gdb.ExecuteNonQuery("Insert Into Veterinarians (VetName) Values ('DR. HOOF')")
        modMain.gdb.ExecuteNonQuery("Insert Into SexTypesFeesAllocations (SexType, AnimalType, Fee) Values ('SPAYED', 'CAT', 4)")
        modMain.gdb.ExecuteNonQuery("Insert Into ZipCodes (City, State, Zip) Values ('ROCHESTER', 'IL', '62563')")
        modMain.gdb.ExecuteNonQuery("Insert Into Animals (OwnerID, AnimalType, Name, LicenseFee, TotalPaid) Values (2, 'CAT', 'KIT', 3, 3)")
        Dim frm As New frmSystemSetup()
        frm.Show()
        Item(frm.lstVetNameTable, "DR. HOOF").Remove()
        Item(frm.lstZipCodeTable, "ROCHESTER").Remove()
        Item(frm.lstSexTypesAndFees, "SPAYED").Remove()
        ' The non-short-circuit And makes all three saves run even if one of them fails.
        Assert.True(frm.SaveVetTable() And frm.SaveZipTable() And frm.SaveSexFeesAllocationsTable())
        Assert.Equal("N/A", Scalar("Select VetName From Veterinarians"))
        Assert.Equal(2L, Scalar("Select count(*) From ZipCodes"))
        Assert.Equal(0L, Scalar("Select count(*) From SexTypesFeesAllocations Where SexType = 'SPAYED'"))
        ' KIT has no sex type, so removing SPAYED is expected to leave its price alone.
        Assert.Equal(3D, modMain.gdb.SelectRow("Select TotalPaid From Animals Where Name = 'KIT'")("TotalPaid"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub FieldChecks_RefuseBadValuesAndTheSetupLockDisablesSave()
        Dim frm As New frmSystemSetup()
        frm.Show()
        frm.chkApplyLateFee.Checked = True
        frm.txtLateFee.Text = "5"
        frm.txtFromMonth.Text = "2" : frm.txtFromDay.Text = "28" : frm.txtToMonth.Text = "3" : frm.txtToDay.Text = "1"
        ' A late-fee period from 2/28 to 3/1 is valid.
        Assert.True(frm.AllFieldsAreValid())
        frm.txtFromMonth.Text = "3" : frm.txtFromDay.Text = "15" : frm.txtToDay.Text = "15"
        ' LateFeeDatesAreOK is called with no answerer in place, so it must refuse 3/15 to 3/15
        ' without raising a message.
        Assert.False(frm.LateFeeDatesAreOK())
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.OK))
            Assert.False(frm.AllFieldsAreValid())
            frm.txtToDay.Text = "16"
            frm.txtStartingCatTagNumber.Text = "X"
            Assert.False(frm.AllFieldsAreValid())
            Dim second As New frmSystemSetup()
            second.Show()
            Assert.False(second.cmdSave.Enabled)
            second.Close()
            ' Each Seen entry starts with the form's type name. The Substring cuts off everything
            ' up to ": ". The order shows the late-fee check, then the tag check, then the lock
            ' held by the first setup form.
            Assert.Equal({"The late fee 'To Date' must be later than the late fee 'From Date'.  They must be for the current year. ", "The cat tag number must be numeric", "Another user is in this record, you may view it, but it cannot be edited at this time."},
                         answers.Seen.Select(Function(s) s.Substring(s.IndexOf(": ") + 2)).ToArray())
        End Using
        frm.Close()
    End Sub

    <Fact>
    Public Sub SexTypeSplits_MustAddUpToTheDogFee()
        ' The form reads its mode from this shared module field, so it is set before the form is
        ' created.
        modMain.SexTypeAllocation_Renamed.Mode = "ADD"
        Dim frm As New frmAddEditSexTypeAllocation()
        frm.Show()
        ' The splits add up to 14 against a fee of 15, which must be refused.
        frm.txtSexType.Text = "SPAYED" : frm.txtFee.Text = "15" : frm.txtSplit1.Text = "10" : frm.txtSplit2.Text = "4"
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.OK))
            frm.cmdOK.PerformClick()
            Assert.Single(answers.Seen, Function(s) s.EndsWith("Split values need to add up to the fee."))
        End Using
        Assert.Equal("ADD", modMain.SexTypeAllocation_Renamed.Mode)
        frm.txtSplit2.Text = "5"
        ' With 10 and 5 the sum is 15. No answerer is running, so no message may appear here.
        frm.cmdOK.PerformClick()
        Assert.Equal("SAVED", modMain.SexTypeAllocation_Renamed.Mode)
        Assert.Equal(15D, modMain.SexTypeAllocation_Renamed.Fee)
    End Sub

    <Fact>
    Public Sub MaintenanceButtons_ChangeExactlyTheRowsTheyName()
        Dim frm As New frmSystemSetup()
        frm.Show()
        Dim page As Control = frm.cmdClearCheckNumbers
        ' The code walks up the parents to the button's tab page, so that page can be selected and
        ' the button shown, because PerformClick does nothing for a button that cannot be
        ' selected.
        While Not TypeOf page Is TabPage
            page = page.Parent
        End While
        frm.SSTab1.SelectedTab = DirectCast(page, TabPage)
        modMain.gdb.ExecuteNonQuery("Update Animals Set CheckNum = '101', MarkedForDeletion = 'Y' Where Name = 'MAX'")
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.Yes) OrElse Dialogs.InputBox(f, "8"))
            frm.cmdClearCheckNumbers.PerformClick()
            frm.cmdClearDogTagNumbersGreaterThanX.PerformClick()
        End Using
        Assert.Equal(0L, Scalar("Select count(*) From Animals Where CheckNum <> ''"))
        ' Afterwards only REX and TOM keep a tag, and MAX's tag 8 is expected to be cleared.
        Assert.Equal("REX TOM", String.Join(" ", modMain.gdb.SelectTable("Select Name From Animals Where TagNum <> 0 Order By Name").Rows.Cast(Of DataRow)().Select(Function(r) r(0))))
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.Yes) OrElse Dialogs.InputBox(f, "2099"))
            ' 2099 is REX's expiry year, and MAX is the pet marked for deletion, so only TOM
            ' remains.
            frm.cmdDeleteAllDogsForYearYYYY.PerformClick()
            frm.cmdDeleteAllMarkedForDeletion.PerformClick()
        End Using
        Assert.Equal("TOM", Scalar("Select group_concat(Name) From Animals"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub BackupAndRestore_CopyTheDatabaseAndReconnectAfterAFailure()
        Dim backup As String = Path.Combine(Folder, "backup.mdb")
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.OK))
            ' The answerer closes the success message, which would otherwise block the backup
            ' call.
            Assert.True(modBackup.Backup(backup))
            modMain.gdb.ExecuteNonQuery("Delete From Owners")
            Assert.True(modRestore.Restore(backup))
            Assert.Contains(answers.Seen, Function(s) s.EndsWith("Backup Successful!"))
            ' A restore from a missing file is expected to return False, while the data and
            ' connection from the earlier restore stay in place.
            Assert.False(modRestore.Restore(Path.Combine(Folder, "missing.mdb")))
        End Using
        Assert.Equal(2L, Scalar("Select count(*) From Owners"))
        Assert.Equal(ConnectionState.Open, modMain.gdb.State)
    End Sub

    <Fact>
    Public Sub About_ShowsTheNameAndVersion()
        Dim frm As New frmAbout()
        frm.Show()
        Assert.Equal("Pet Licensing", frm.lblName.Text)
        Assert.Equal("Version 1.0.0.0", frm.lblVersion.Text)
        frm.Close()
    End Sub
End Class
