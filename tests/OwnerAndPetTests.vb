Imports System.Windows.Forms

''' <summary>Search, owners, and licensing a pet, through the forms as frmMain opens them.</summary>
Public Class OwnerAndPetTests
    Inherits TestDb

    ''' <summary>
    ''' The base constructor runs first, so these rows go into this test's own fresh copy of the
    ''' database.
    ''' </summary>
    Public Sub New()
        Data.AddOwnersAndPets()
    End Sub

    <Fact>
    Public Sub Search_ByLastNameShowsOwnersWithTheirPetsAndTheDetails()
        Dim frm As New frmMain()
        frm.Show()
        ' A lower-case prefix of the last name is expected to find SMITH, so the search matches
        ' the start of the name and ignores case.
        frm.txtSearchString.Text = "smi"
        frm.cmdSearch.PerformClick()
        Assert.Equal(1, frm.tvMain.Nodes.Count)
        Assert.Equal("SMITH, ANN", frm.tvMain.Nodes(0).Text)
        ' REX was inserted before MAX, yet the pets are expected in name order.
        Assert.Equal({"MAX", "REX"}, frm.tvMain.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        frm.tvMain.SelectedNode = frm.tvMain.Nodes(0)
        ' The phone is stored as ten bare digits and is expected back formatted.
        Assert.Equal("(555) 123-4567", frm.lbl4.Text)
        frm.optDogTagNumber.Checked = True
        frm.txtSearchString.Text = "7"
        frm.cmdSearch.PerformClick()
        ' Tag 7 belongs to both the dog REX and the cat TOM, so a tag search lists pets at the top
        ' level. The order is not asserted, so the names are sorted before they are compared.
        Assert.Equal({"REX", "TOM"}, frm.tvMain.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).OrderBy(Function(s) s).ToArray())
        ' In a tag search, each pet node is expected to hold its owner as a child.
        Assert.Equal("JONES, BOB", frm.tvMain.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "TOM").Nodes(0).Text)
        modMain.gdb.ExecuteNonQuery("Update Animals Set TagNum = 1000 Where Name = 'MAX'")
        ' The thousands separator is typed on purpose: "1,000" must still find tag 1000.
        frm.txtSearchString.Text = "1,000"
        frm.cmdSearch.PerformClick()
        Assert.Equal("MAX", frm.tvMain.Nodes(0).Text)
        ' The search is expected to leave its button enabled for the next search.
        Assert.True(frm.cmdSearch.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AddOwner_SavesANewOwnerAndOffersToReplaceAnExistingOne()
        Dim o As New modMain.Owner With {.Mode = "ADD"}
        Dim frm As New frmOwner(o)
        frm.Show()
        ' The apostrophes check that quotes in names and addresses survive the insert.
        frm.txtLastName.Text = "O'BRIEN" : frm.txtFirstName.Text = "CARL" : frm.txtAddress.Text = "3 ST. MARY'S RD"
        frm.cmdSave.PerformClick()
        Assert.Equal("SAVED", o.Mode)
        ' The fixture holds owners 1 and 2, so the first new owner is expected as 3.
        Assert.Equal(3, o.OwnerID)
        Assert.Equal("O'BRIEN 3 ST. MARY'S RD", Scalar("Select LastName || ' ' || Address From Owners Where OwnerID = 3"))
        ' No zip is typed, yet the new owner is expected to link to the SPRINGFIELD zip row.
        Assert.Equal("SPRINGFIELD", Scalar("Select City From Owners O, ZipCodes Z Where O.CityStateZipID = Z.CityStateZipID and O.OwnerID = 3"))

        ' Another CARL O'BRIEN lives elsewhere; replacing keeps him as he is.
        modMain.gdb.ExecuteNonQuery("Insert Into Owners (LastName, FirstName, Address, CityStateZipID) Values ('O''BRIEN', 'CARL', '9 PINE ST', 2)")
        Dim again As New modMain.Owner With {.Mode = "ADD"}
        ' The lambda captures this variable, not its value, so changing it below changes the reply
        ' on the next tick.
        Dim answer As DialogResult = DialogResult.No
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, answer))
            frm = New frmOwner(again)
            frm.Show()
            frm.txtLastName.Text = "O'BRIEN" : frm.txtFirstName.Text = "CARL" : frm.txtAddress.Text = "3 ST. MARY'S RD" : frm.txtPhone.Text = "5550001111"
            frm.cmdSave.PerformClick()
            ' Answering No to the replace question is expected to leave the form's entries as
            ' typed.
            Assert.Equal("O'BRIEN 3 ST. MARY'S RD", frm.txtLastName.Text & " " & frm.txtAddress.Text)
            answer = DialogResult.Yes
            frm.cmdSave.PerformClick()
            Assert.Contains(answers.Seen, Function(s) s.Contains("This name already exists, replace?"))
        End Using
        ' Answering Yes is expected to update owner 3, which has the same address. Owner 4 keeps
        ' its own row, so the count stays at 4 and its address, zip and empty phone are unchanged.
        Assert.Equal(3, again.OwnerID)
        Assert.Equal(4L, Scalar("Select count(*) From Owners"))
        Assert.Equal("(555) 000-1111", Scalar("Select Phone From Owners Where OwnerID = 3"))
        Assert.Equal("9 PINE ST 2", Scalar("Select Address || ' ' || CityStateZipID || coalesce(Phone, '') From Owners Where OwnerID = 4"))
    End Sub

    <Fact>
    Public Sub EditOwner_LocksTheRecordWhileOpenAndSavesTheChange()
        Dim o As New modMain.Owner With {.Mode = "EDIT", .OwnerID = 2, .LastName = "JONES", .FirstName = "BOB", .Address = "40 OAK AVE", .Zip = "62629", .Phone = "5559876543"}
        Dim frm As New frmOwner(o)
        frm.Show()
        ' Opening an owner in EDIT mode is expected to mark the row with EditMode Y while the form
        ' is open.
        Assert.Equal("Y", Scalar("Select EditMode From Owners Where OwnerID = 2"))
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.OK))
            ' A second form for the same owner finds the mark. It raises a message, answered OK,
            ' and it is expected to leave Save disabled.
            Dim second As New frmOwner(New modMain.Owner With {.Mode = "EDIT", .OwnerID = 2})
            second.Show()
            Assert.False(second.cmdSave.Enabled)
            second.Close()
        End Using
        frm.txtAddress.Text = "41 OAK AVE"
        frm.cmdSave.PerformClick()
        Assert.Equal("41 OAK AVE", Scalar("Select Address From Owners Where OwnerID = 2"))
        ' The phone was handed in as bare digits and is expected to be saved formatted.
        Assert.Equal("(555) 987-6543", Scalar("Select Phone From Owners Where OwnerID = 2"))
        ' Saving is expected to clear the edit mark.
        Assert.Equal("N", Scalar("Select EditMode From Owners Where OwnerID = 2"))
    End Sub

    <Fact>
    Public Sub LicenseNewDog_SavesThePetMovesTheTagCounterAndPrintsTheLicense()
        modMain.gcAnimalType = "DOG"
        ' With the receipt preview off, the license goes to the printer output, which writes to
        ' the console and is captured below.
        modMain.glPreviewReceipt = False
        Dim frm As New frmPet(Nothing, New modMain.Animal With {.Mode = "ADD"})
        frm.Show()
        ' Save is enabled by hand here rather than through the form's own input events.
        frm.cmdSave.Enabled = True
        frm.txtOwnerID.Text = "2"
        frm.txtPetName.Text = "FIDO"
        ' Setting Locked on the tag counter stands for another user who is licensing at the same
        ' moment. The save is expected to warn, and the tag dialog, if it opens, is cancelled.
        modMain.gdb.ExecuteNonQuery("Update TagNumbers Set Locked = 'Y'")
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.OK) OrElse (TypeOf f Is frmNewTagNumber AndAlso Click(DirectCast(f, frmNewTagNumber).cmdCancel)))
            frm.cmdSave.PerformClick()
            Assert.Contains(answers.Seen, Function(s) s.Contains("Someone else is trying to license a pet"))
        End Using
        modMain.gdb.ExecuteNonQuery("Update TagNumbers Set Locked = 'N'")
        Dim printed As New StringWriter()
        Dim stdout As TextWriter = Console.Out
        ' The printed license is caught here so that its text can be checked. The Finally block
        ' restores the console even if a click throws.
        Console.SetOut(printed)
        Try
            ' Save on the tag dialog is clicked only once it can be selected, that is, once it is
            ' visible and enabled.
            Using answers As New Dialogs(Function(f) TypeOf f Is frmNewTagNumber AndAlso DirectCast(f, frmNewTagNumber).cmdSave.CanSelect AndAlso Click(DirectCast(f, frmNewTagNumber).cmdSave))
                frm.cmdSave.PerformClick()
            End Using
        Finally
            Console.SetOut(stdout)
        End Try
        Dim row As DataRow = modMain.gdb.SelectRow("Select * From Animals Where Name = 'FIDO'")
        ' Tag 1 is expected from the starting dog counter, which then moves to 2 while the cat
        ' counter stays at 1.
        Assert.Equal(1L, row("TagNum"))
        Assert.Equal(Today, CDate(row("LicenseDate")))
        ' The expiry is expected at the end of this year, or at the end of next year from 20
        ' November on. For example, 25 November gives 31 December of next year, and 19 November
        ' gives 31 December of this year.
        Assert.Equal(New Date(If(Today.Month = 12 OrElse (Today.Month = 11 AndAlso Today.Day >= 20), Today.Year + 1, Today.Year), 12, 31), CDate(row("LicenseExp")))
        ' The fee of 10 matches the fixture's only dog sex type, MALE.
        Assert.Equal(10D, row("LicenseFee"))
        Assert.Equal(2L, Scalar("Select StartingDogTagNumber From TagNumbers"))
        Assert.Equal(1L, Scalar("Select StartingCatTagNumber From TagNumbers"))
        Assert.Contains("FIDO", printed.ToString())
        ' Only the new pet's license is expected in the output, and nothing for the owner's other
        ' pets.
        Assert.DoesNotContain("REX", printed.ToString())
    End Sub

    <Fact>
    Public Sub LicenseExpiry_IsThisYearEndUntilNovember20ThenNextYearEnd()
        modMain.gcAnimalType = "CAT"
        modMain.glPreviewReceipt = False
        ' These two dates straddle the boundary: the 19th is the last day that gives this year's
        ' end, and the 20th is the first day that gives next year's end.
        For Each licensed As Date In {#11/19/2026#, #11/20/2026#}
            Dim frm As New frmPet(Nothing, New modMain.Animal With {.Mode = "ADD"})
            frm.Show()
            frm.cmdSave.Enabled = True
            frm.txtOwnerID.Text = "2"
            ' The day is appended to the name so each pet can be found by its name in the asserts
            ' below.
            frm.txtPetName.Text = "CAT" & licensed.Day
            Using answers As New Dialogs(Function(f)
                                             Dim tags As frmNewTagNumber = TryCast(f, frmNewTagNumber)
                                             If tags Is Nothing OrElse Not tags.cmdSave.CanSelect Then Return False
                                             ' The license date is set on the tag dialog before
                                             ' its Save is clicked, so that date drives the
                                             ' expiry.
                                             tags.dtLicenseDate.Value = licensed
                                             Return Click(tags.cmdSave)
                                         End Function)
                frm.cmdSave.PerformClick()
            End Using
            frm.Close()
        Next
        Assert.Equal(#12/31/2026#, CDate(Scalar("Select LicenseExp From Animals Where Name = 'CAT19'")))
        Assert.Equal(#12/31/2027#, CDate(Scalar("Select LicenseExp From Animals Where Name = 'CAT20'")))
    End Sub

    <Fact>
    Public Sub IDExistsOnce_RefusesAnEmptyResultAndARepeatedID()
        Dim rs As New DataTable()
        rs.Columns.Add("OwnerID", GetType(Integer))
        Dim frm As New frmMain()
        ' The method is private, so reflection calls it directly. The form is never shown, because
        ' only the method is used.
        Dim method As Reflection.MethodInfo = GetType(frmMain).GetMethod("IDExistsOnce", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim existsOnce As Func(Of Integer, Boolean) = Function(id) CBool(method.Invoke(frm, New Object() {id, rs, "OwnerID"}))
        ' An empty table is expected to return False.
        Assert.False(existsOnce(4))
        For Each id As Integer In {4, 7, 4}
            rs.Rows.Add(id)
        Next
        ' ID 4 is added twice, so it does not exist exactly once and is refused. ID 7 appears once
        ' and passes.
        Assert.False(existsOnce(4))
        Assert.True(existsOnce(7))
    End Sub

    ''' <summary>
    ''' Returning True lets a click fit into the Boolean answer lambdas, chained with AndAlso.
    ''' </summary>
    Private Shared Function Click(ByVal b As Button) As Boolean
        b.PerformClick()
        Return True
    End Function

    <Fact>
    Public Sub ViewPet_LoadsEveryFieldAndSaveOnlyWritesTheChange()
        ' This row joins the pet with its owner, vet and zip, as the form expects for a pet shown
        ' in VIEW mode. AnimalID 1 is REX.
        Dim source As DataRow = modMain.gdb.SelectRow("Select * From Animals A, Owners O, Veterinarians V, ZipCodes Z Where O.CityStateZipID = Z.CityStateZipID and A.OwnerID = O.OwnerID and A.VetID = V.VetID and A.AnimalID = 1; ")
        modMain.gcAnimalType = "DOG"
        Dim animal As New modMain.Animal With {.Mode = "VIEW"}
        Dim frm As New frmPet(source, animal)
        ' The answerer is set up before Show, so any message raised while the form loads would be
        ' caught. None is expected.
        Using answers As New Dialogs(Function(f) Dialogs.MessageBox(f, DialogResult.OK))
            frm.Show()
            frm.txtComment.Text = "BITES"
            frm.cmdSaveOnly.PerformClick()
            Assert.Empty(answers.Seen)
        End Using
        Assert.Equal("1", frm.txtOwnerID.Text)
        Assert.Equal("REX", frm.txtPetName.Text)
        Assert.Equal("MALE", frm.cboPetSexType.Text)
        ' VetID 1 is the template's one vet row, which has the name N/A.
        Assert.Equal("N/A", frm.cboVet.Text)
        Assert.Equal("12/31/2099", frm.lblLicenseExpDate.Text)
        Assert.Equal("(555) 123-4567", frm.lblPhone.Text)
        ' TotalPaid is 12 for REX, the fee of 10 plus the late fee of 2.
        Assert.Equal("$12.00", frm.lblTotalPaid.Text)
        Assert.Equal("BITES", Scalar("Select Comment From Animals Where AnimalID = 1"))
        ' Saving only the comment is expected to release the edit mark as well.
        Assert.Equal("N", Scalar("Select EditMode From Animals Where AnimalID = 1"))
    End Sub

    <Fact>
    Public Sub DeletePetAndOwner_RemovesTheirNodesAndTheOwnersPets()
        Dim frm As New frmMain()
        frm.Show()
        frm.txtSearchString.Text = "SMITH"
        frm.cmdSearch.PerformClick()
        ' A form is added to this set on its first tick only. This keeps later ticks from clicking
        ' Delete on the same form again.
        Dim opened As New HashSet(Of Form)
        ' Delete is clicked after the tick, so that the timer can answer the question it asks.
        Dim answer As Func(Of Form, Boolean) = Function(f)
                                                  If (TypeOf f Is frmPet OrElse TypeOf f Is frmOwner) AndAlso opened.Add(f) Then
                                                      ' BeginInvoke queues the click to run after the tick
                                                      ' handler has returned.
                                                      f.BeginInvoke(New Action(AddressOf DirectCast(f.Controls.Find("cmdDelete", True)(0), Button).PerformClick))
                                                      Return True
                                                  End If
                                                  Return Dialogs.MessageBox(f, DialogResult.Yes)
                                              End Function
        ' The double-click handler is private, so it is reached through reflection with the node
        ' already selected.
        Dim doubleClick As Reflection.MethodInfo = GetType(frmMain).GetMethod("tvMain_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using answers As New Dialogs(answer)
            ' Under SMITH the pets are in name order, so index 1 is REX.
            frm.tvMain.SelectedNode = frm.tvMain.Nodes(0).Nodes(1)
            doubleClick.Invoke(frm, {frm.tvMain, EventArgs.Empty})
            Assert.Equal({"MAX"}, frm.tvMain.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
            frm.tvMain.SelectedNode = frm.tvMain.Nodes(0)
            doubleClick.Invoke(frm, {frm.tvMain, EventArgs.Empty})
        End Using
        ' Deleting the owner is expected to remove the owner's node and every remaining pet, so
        ' MAX goes as well.
        Assert.Equal(0, frm.tvMain.Nodes.Count)
        Assert.Equal(0L, Scalar("Select count(*) From Animals Where OwnerID = 1"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub TagNumbers_AreUniquePerAnimalTypeAndCountedPerType()
        modMain.gcAnimalType = "DOG"
        Dim tags As New frmNewTagNumber(Nothing)
        ' Tag lookups are limited to the current animal type. Dog tag 7 exists, tags 9 and 0 do
        ' not, and tag 8 is not found for cats even though the dog MAX holds 8.
        Assert.True(tags.TagNumberExists(7))
        Assert.False(tags.TagNumberExists(9))
        Assert.False(tags.TagNumberExists(0))
        modMain.gcAnimalType = "CAT"
        Assert.False(tags.TagNumberExists(8))
        Dim pet As New frmPet(Nothing, New modMain.Animal With {.Mode = "ADD"})
        ' With the type set to CAT, only the cat counter is expected to advance, from 1 to 2.
        pet.IncrementTagNumber()
        Assert.Equal(2L, Scalar("Select StartingCatTagNumber From TagNumbers"))
        Assert.False(pet.TagNumberWasChanged("2"))
        ' With EachPetHasOwnTag set to N, the next increment is expected to leave both counters at
        ' 2.
        modMain.gdb.ExecuteNonQuery("Update TagNumbers Set EachPetHasOwnTag = 'N'")
        pet.IncrementTagNumber()
        Assert.Equal(2L, Scalar("Select StartingDogTagNumber From TagNumbers"))
        Assert.Equal(2L, Scalar("Select StartingCatTagNumber From TagNumbers"))
    End Sub
End Class
