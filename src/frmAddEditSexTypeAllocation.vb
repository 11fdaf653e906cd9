' Adds or edits one sex-type fee allocation, trading data with the rest of the program only
' through the shared SexTypeAllocation_Renamed object. Load reads Mode: "ADD" leaves the controls
' as designed, and any other value fills them from the object. OK validates the entries, copies
' them back and sets Mode to "SAVED"; Cancel sets it to "CANCELLED". The dog and cat option
' handlers show or hide the four split rows, and the Leave handlers rewrite amounts as two-decimal
' currency.
Option Strict Off
Option Explicit On
Friend Class frmAddEditSexTypeAllocation
    Inherits System.Windows.Forms.Form
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' Closing the form any other way, such as with the title-bar button, leaves Mode as it was
		' when the form loaded.
		SexTypeAllocation_Renamed.Mode = "CANCELLED"
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' A non-numeric fee or split makes CDec fail and jumps to ErrHandler. The message is
		' shown and the dialog stays open. Fields assigned before the failure keep their new
		' values, but Mode is not set to SAVED.
		On Error GoTo ErrHandler
		' A blank or whitespace-only sex type is rejected before any field of the shared object is
		' written.
		If Trim(txtSexType.Text) <> "" Then
			' Splits are checked only for dogs, and not when the sex type contains "MULT" in any
			' letter case, so "Multiple" skips the check.
			If optDog.Checked = True And InStr(UCase(txtSexType.Text), "MULT") = 0 Then
				' Example: a fee of 50.00 with splits 20, 15, 10 and 5 sums to 50 and passes,
				' while splits 20, 15, 10 and 0 sum to 45, so the message is shown and the dialog
				' stays open with nothing saved.
				If CDec(txtSplit1.Text) + CDec(txtSplit2.Text) + CDec(txtSplit3.Text) + CDec(txtSplit4.Text) <> CDec(txtFee.Text) Then
					gnRetVal = MsgBox("Split values need to add up to the fee.", MsgBoxStyle.Information, gcProjectName)
					Exit Sub
				End If
			End If
			SexTypeAllocation_Renamed.SexType = Trim(txtSexType.Text)
			' AnimalType becomes "CAT" whenever the dog option is not checked, even when the cat
			' option is not checked either.
			SexTypeAllocation_Renamed.AnimalType = IIf(optDog.Checked, "DOG", "CAT")
			SexTypeAllocation_Renamed.Fee = CDec(txtFee.Text)
			' The split boxes are read and stored for cats as well, even though they are hidden,
			' so whatever text they hold is still converted here.
			SexTypeAllocation_Renamed.Split1 = CDec(txtSplit1.Text)
			SexTypeAllocation_Renamed.Split2 = CDec(txtSplit2.Text)
			SexTypeAllocation_Renamed.Split3 = CDec(txtSplit3.Text)
			SexTypeAllocation_Renamed.Split4 = CDec(txtSplit4.Text)
			SexTypeAllocation_Renamed.Split1Desc = txtSplit1Desc.Text
			SexTypeAllocation_Renamed.Split2Desc = txtSplit2Desc.Text
			SexTypeAllocation_Renamed.Split3Desc = txtSplit3Desc.Text
			SexTypeAllocation_Renamed.Split4Desc = txtSplit4Desc.Text
			SexTypeAllocation_Renamed.Mode = "SAVED"
			Me.Close()
		Else
			gnRetVal = MsgBox("Sex type cannot be blank", MsgBoxStyle.Information, gcProjectName)
		End If
		Exit Sub
ErrHandler: 
		MsgBox(Err.Description)
	End Sub
	
    Private Sub frmAddEditSexTypeAllocation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any Mode other than "ADD" is treated as an edit, so the caller must fill the shared
		' object before showing the form.
		If SexTypeAllocation_Renamed.Mode = "ADD" Then
			Me.Text = "Add Sex Type"
		Else
			Me.Text = "Edit Sex Type"
			txtSexType.Text = SexTypeAllocation_Renamed.SexType
			' An AnimalType other than "DOG" or "CAT" leaves both options and all split controls
			' in their designed state.
			If SexTypeAllocation_Renamed.AnimalType = "DOG" Then
				' Setting Checked here also raises the CheckedChanged handlers below, which set
				' the same visibility again.
				optDog.Checked = True
				optCat.Checked = False
				txtSplit1.Visible = True
				txtSplit2.Visible = True
				txtSplit3.Visible = True
				txtSplit4.Visible = True
				txtSplit1Desc.Visible = True
				txtSplit2Desc.Visible = True
				txtSplit3Desc.Visible = True
				txtSplit4Desc.Visible = True
				lblSplit1.Visible = True
				lblSplit2.Visible = True
				lblSplit3.Visible = True
				lblSplit4.Visible = True
				lblDesc1.Visible = True
				lblDesc2.Visible = True
				lblDesc3.Visible = True
				lblDesc4.Visible = True
			ElseIf SexTypeAllocation_Renamed.AnimalType = "CAT" Then 
				optDog.Checked = False
				optCat.Checked = True
				txtSplit1.Visible = False
				txtSplit1Desc.Visible = False
				txtSplit2.Visible = False
				txtSplit2Desc.Visible = False
				txtSplit3.Visible = False
				txtSplit3Desc.Visible = False
				txtSplit4.Visible = False
				txtSplit4Desc.Visible = False
				lblSplit1.Visible = False
				lblSplit2.Visible = False
				lblSplit3.Visible = False
				lblSplit4.Visible = False
				lblDesc1.Visible = False
				lblDesc2.Visible = False
				lblDesc3.Visible = False
				lblDesc4.Visible = False
			End If
			' Stored amounts are shown in the same two-decimal currency format that the Leave
			' handlers produce, so edited and untouched boxes look alike.
			txtFee.Text = FormatCurrency(SexTypeAllocation_Renamed.Fee, 2)
			txtSplit1.Text = FormatCurrency(SexTypeAllocation_Renamed.Split1, 2)
			txtSplit2.Text = FormatCurrency(SexTypeAllocation_Renamed.Split2, 2)
			txtSplit3.Text = FormatCurrency(SexTypeAllocation_Renamed.Split3, 2)
			txtSplit4.Text = FormatCurrency(SexTypeAllocation_Renamed.Split4, 2)
			txtSplit1Desc.Text = SexTypeAllocation_Renamed.Split1Desc
			txtSplit2Desc.Text = SexTypeAllocation_Renamed.Split2Desc
			txtSplit3Desc.Text = SexTypeAllocation_Renamed.Split3Desc
			txtSplit4Desc.Text = SexTypeAllocation_Renamed.Split4Desc
		End If
	End Sub
	
	Private Sub optCat_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCat.CheckedChanged
        ' The local name hides the form's own optCat control and refers to the sender of the
        ' event, which is that same button.
        Dim optCat As System.Windows.Forms.RadioButton = eventSender
		' The event fires when the button is checked and when it is unchecked; only the checked
		' case acts, and optDog's handler does the showing.
		If optCat.Checked Then
			txtSplit1.Visible = False
			txtSplit1Desc.Visible = False
			txtSplit2.Visible = False
			txtSplit2Desc.Visible = False
			txtSplit3.Visible = False
			txtSplit3Desc.Visible = False
			txtSplit4.Visible = False
			txtSplit4Desc.Visible = False
			lblSplit1.Visible = False
			lblSplit2.Visible = False
			lblSplit3.Visible = False
			lblSplit4.Visible = False
			lblDesc1.Visible = False
			lblDesc2.Visible = False
			lblDesc3.Visible = False
			lblDesc4.Visible = False
		End If
	End Sub
	
	''' <summary>
	''' Together with optCat's handler, this keeps the split rows visible only while the dog option
	''' is the one last checked.
	''' </summary>
	Private Sub optDog_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDog.CheckedChanged
        Dim optDog As System.Windows.Forms.RadioButton = eventSender
		If optDog.Checked Then
			txtSplit1.Visible = True
			txtSplit2.Visible = True
			txtSplit3.Visible = True
			txtSplit4.Visible = True
			txtSplit1Desc.Visible = True
			txtSplit2Desc.Visible = True
			txtSplit3Desc.Visible = True
			txtSplit4Desc.Visible = True
			lblSplit1.Visible = True
			lblSplit2.Visible = True
			lblSplit3.Visible = True
			lblSplit4.Visible = True
			lblDesc1.Visible = True
			lblDesc2.Visible = True
			lblDesc3.Visible = True
			lblDesc4.Visible = True
		End If
	End Sub
	
	Private Sub txtFee_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFee.Leave
		' Numeric text is rewritten as currency with two decimals, and anything else, including an
		' empty box, becomes zero: "12.5" shows as 12.50 and "abc" as 0.00.
		If IsNumeric(txtFee.Text) Then
			txtFee.Text = FormatCurrency(txtFee.Text, 2)
		Else
			txtFee.Text = FormatCurrency("0", 2)
		End If
	End Sub
	
	''' <summary>
	''' Each split box gets the same treatment as the fee box when it loses focus.
	''' </summary>
	Private Sub txtSplit1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSplit1.Leave
		If IsNumeric(txtSplit1.Text) Then
			txtSplit1.Text = FormatCurrency(txtSplit1.Text, 2)
		Else
			txtSplit1.Text = FormatCurrency("0", 2)
		End If
	End Sub
	
	''' <summary>
	''' The same rule applies here for the second split.
	''' </summary>
	Private Sub txtSplit2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSplit2.Leave
		If IsNumeric(txtSplit2.Text) Then
			txtSplit2.Text = FormatCurrency(txtSplit2.Text, 2)
		Else
			txtSplit2.Text = FormatCurrency("0", 2)
		End If
	End Sub
	
	''' <summary>
	''' The same rule applies here for the third split.
	''' </summary>
	Private Sub txtSplit3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSplit3.Leave
		If IsNumeric(txtSplit3.Text) Then
			txtSplit3.Text = FormatCurrency(txtSplit3.Text, 2)
		Else
			txtSplit3.Text = FormatCurrency("0", 2)
		End If
	End Sub
	
	''' <summary>
	''' The same rule applies here for the fourth split.
	''' </summary>
	Private Sub txtSplit4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSplit4.Leave
		If IsNumeric(txtSplit4.Text) Then
			txtSplit4.Text = FormatCurrency(txtSplit4.Text, 2)
		Else
			txtSplit4.Text = FormatCurrency("0", 2)
		End If
	End Sub
End Class
