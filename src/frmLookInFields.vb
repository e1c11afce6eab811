' A dialog of checkboxes in appointment, contact and task groups, where the OK button becomes
' usable once any box changes. Every box's change event goes to SetDirty, which enables cmdOK. The
' select-all, clear-all and phone-number buttons set groups of boxes in code. WinForms raises the
' same change events for those assignments, so the buttons enable OK through the same path, but
' only when at least one box actually changes state. No handler here turns OK back off, so after
' the first real change it stays enabled for the life of the form instance.
Partial Friend Class frmLookInFields
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' SetDirty is the single point through which every checkbox change reaches cmdOK. It only ever
	''' assigns True, so calling it repeatedly is harmless: a bulk button that flips twenty boxes
	''' calls it twenty times with the same result as one call. None of the handlers here set
	''' Enabled back to False. Unchecking a box the user had just checked therefore still leaves OK
	''' enabled, even though the selection is back where it started.
	''' </summary>
	Private Sub SetDirty()
		cmdOK.Enabled = True
	End Sub
	
	''' <summary>
	''' From here on each box has its own handler with the same one-line body. A new field checkbox
	''' needs a matching handler, or its name added to an existing Handles clause. Without that,
	''' toggling the new box would never enable OK.
	''' </summary>
	Private Sub chkAppointmentBody_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAppointmentBody.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkAppointmentEnd_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAppointmentEnd.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkAppointmentLocation_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAppointmentLocation.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkAppointmentStart_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAppointmentStart.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkAppointmentSubject_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAppointmentSubject.CheckStateChanged
		SetDirty()
	End Sub
	
	''' <summary>
	''' The contact boxes start here. Besides user clicks, these handlers are reached from
	''' cmdContactClearAllFields, cmdContactSelectAllFields and cmdContactPhoneNumbers, whose
	''' assignments raise CheckStateChanged for each box whose state really changes.
	''' </summary>
	Private Sub chkAccountName_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAccountName.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkAssistantsPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAssistantsPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBody_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBody.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBusinessCity_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBusinessCity.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBusinessFax_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBusinessFax.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBusinessHomePage_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBusinessHomePage.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBusinessPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBusinessPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBusinessPhone2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBusinessPhone2.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBusinessState_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBusinessState.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBusinessStreetAddress_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBusinessStreetAddress.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkBusinessZip_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBusinessZip.CheckStateChanged
		SetDirty()
	End Sub
	
	''' <summary>
	''' This handler uses sender and e instead of eventSender and eventArgs. The signature is the
	''' same, and nothing reads either argument, so the naming difference has no effect.
	''' </summary>
	Private Sub chkBusinessCountry_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBusinessCountry.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkCallbackPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCallbackPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkCarPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCarPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkCompanyMainPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCompanyMainPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkCompanyName_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCompanyName.CheckStateChanged
		SetDirty()
	End Sub
	
	''' <summary>
	''' This handler listens to CheckedChanged, not CheckStateChanged. That event fires only when
	''' the Checked property flips between True and False. An Indeterminate box reads as Checked =
	''' True, so a move between Checked and Indeterminate changes CheckState without reaching
	''' SetDirty. For a box limited to two states, both events fire together and behave the same.
	''' </summary>
	Private Sub chkDepartment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDepartment.CheckedChanged
		SetDirty()
	End Sub
	
	Private Sub chkEmail2Address_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmail2Address.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkEmail2DisplayAs_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmail2DisplayAs.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkEmail3Address_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmail3Address.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkEmail3DisplayAs_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmail3DisplayAs.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkEmailAddress_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmailAddress.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkEmailDisplayAs_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkEmailDisplayAs.CheckStateChanged
		SetDirty()
	End Sub
	
	''' <summary>
	''' chkFirstName is wired to CheckedChanged, like chkDepartment, so the Indeterminate rule above
	''' applies to it too.
	''' </summary>
	Private Sub chkFirstName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFirstName.CheckedChanged
		SetDirty()
	End Sub
	
	Private Sub chkFileAs_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkFileAs.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkHomeCity_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHomeCity.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkHomeFax_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHomeFax.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkHomePhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHomePhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkHomePhone2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHomePhone2.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkHomeState_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHomeState.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkHomeStreetAddress_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHomeStreetAddress.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkHomeCountry_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHomeCountry.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkHomeZip_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkHomeZip.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkJobTitle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkJobTitle.CheckedChanged
		SetDirty()
	End Sub
	
	Private Sub chkLastName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLastName.CheckedChanged
		SetDirty()
	End Sub
	
	''' <summary>
	''' chkMiddleName, chkLastName and chkJobTitle also use CheckedChanged. The bulk buttons
	''' therefore reach SetDirty for these five boxes through that event rather than
	''' CheckStateChanged.
	''' </summary>
	Private Sub chkMiddleName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMiddleName.CheckedChanged
		SetDirty()
	End Sub
	
	Private Sub chkMobilePhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMobilePhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkOfficeLocation_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOfficeLocation.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkOtherCity_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOtherCity.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkOtherFax_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOtherFax.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkOtherPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOtherPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkOtherState_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOtherState.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkOtherStreetAddress_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOtherStreetAddress.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkOtherCountry_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOtherCountry.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkOtherZip_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOtherZip.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkPager_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPager.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkPrimaryPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPrimaryPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkRadioPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRadioPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkSubject_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSubject.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTitle_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTitle.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTTYPhone_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTTYPhone.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkWebPageAddress_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWebPageAddress.CheckStateChanged
		SetDirty()
	End Sub
	
	''' <summary>
	''' The task boxes start here. None of the bulk buttons below touch them, so these handlers run
	''' only when a task box is toggled by the user or by other code.
	''' </summary>
	Private Sub chkTaskActualWork_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskActualWork.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskBillingInformation_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskBillingInformation.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskBody_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskBody.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskCompanies_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskCompanies.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskDateCompleted_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskDateCompleted.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskDueDate_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskDueDate.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskMileage_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskMileage.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskStartDate_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskStartDate.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskSubject_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskSubject.CheckStateChanged
		SetDirty()
	End Sub
	
	Private Sub chkTaskTotalWork_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTaskTotalWork.CheckStateChanged
		SetDirty()
	End Sub
	
	''' <summary>
	''' Unchecks the five appointment boxes. Each box that was checked raises CheckStateChanged, so
	''' SetDirty runs once per box that changes. For example, with Subject and Start checked and the
	''' other three clear, two events fire and OK is enabled. If all five are already clear, no
	''' event fires and OK keeps whatever state it had.
	''' </summary>
	Private Sub cmdAppointmentClearAllFields_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAppointmentClearAllFields.Click
		
		chkAppointmentSubject.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkAppointmentLocation.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkAppointmentStart.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkAppointmentEnd.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkAppointmentBody.CheckState = System.Windows.Forms.CheckState.Unchecked
		
	End Sub
	
	''' <summary>
	''' Checks all five appointment boxes. The effect on OK mirrors clear-all: it is enabled only if
	''' at least one box was not already Checked, because assigning an unchanged CheckState raises
	''' no event.
	''' </summary>
	Private Sub cmdAppointmentSelectAllFields_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAppointmentSelectAllFields.Click
		
		chkAppointmentSubject.CheckState = System.Windows.Forms.CheckState.Checked
		chkAppointmentLocation.CheckState = System.Windows.Forms.CheckState.Checked
		chkAppointmentStart.CheckState = System.Windows.Forms.CheckState.Checked
		chkAppointmentEnd.CheckState = System.Windows.Forms.CheckState.Checked
		chkAppointmentBody.CheckState = System.Windows.Forms.CheckState.Checked
		
	End Sub
	
	''' <summary>
	''' Unchecks every contact box in turn. Each assignment is independent, so their order does not
	''' matter. This list, the select-all list below and the set of contact handlers must name the
	''' same boxes. Otherwise, one button would leave a box behind.
	''' </summary>
	Private Sub cmdContactClearAllFields_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdContactClearAllFields.Click
		
		chkAccountName.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkAssistantsPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBusinessStreetAddress.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBusinessCity.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBusinessState.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBusinessZip.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBody.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBusinessPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		' chkBusinessCountry is cleared here, between phone fields, but set earlier in select-all.
		' The different position has no effect because each assignment stands alone.
		chkBusinessCountry.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBusinessPhone2.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBusinessFax.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkBusinessHomePage.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkCallbackPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkCarPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkCompanyMainPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkCompanyName.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		' Setting CheckState to Unchecked makes Checked False. So chkDepartment raises
		' CheckedChanged here when it was Checked or Indeterminate beforehand, and SetDirty runs.
		chkDepartment.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkEmailAddress.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkEmail2Address.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkEmail3Address.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkEmailDisplayAs.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkEmail2DisplayAs.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkEmail3DisplayAs.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkFirstName.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkHomeStreetAddress.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkHomeCity.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkHomeState.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkHomeZip.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkHomeCountry.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkHomePhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkHomePhone2.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkHomeFax.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkJobTitle.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkLastName.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkMiddleName.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkMobilePhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkOfficeLocation.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkOtherStreetAddress.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkOtherCity.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkOtherState.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkOtherZip.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkOtherCountry.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkOtherPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkOtherFax.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkPager.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkPrimaryPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkRadioPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkSubject.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkTitle.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		chkTTYPhone.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		' After this last assignment, every contact box is Unchecked. Any box that was still
		' Indeterminate has also moved to Unchecked.
		chkWebPageAddress.CheckState = System.Windows.Forms.CheckState.Unchecked
		
	End Sub
	
	''' <summary>
	''' Checks every contact box, the counterpart of cmdContactClearAllFields. Suppose only chkBody
	''' was unchecked beforehand: then only that box raises an event, and that single event is
	''' enough to enable OK.
	''' </summary>
	Private Sub cmdContactSelectAllFields_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdContactSelectAllFields.Click
		
		chkAccountName.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkAssistantsPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessStreetAddress.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessCity.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessState.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessZip.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessCountry.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBody.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessPhone2.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessFax.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkBusinessHomePage.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkCallbackPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkCarPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkCompanyMainPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkCompanyName.CheckState = System.Windows.Forms.CheckState.Checked
		
		' For chkDepartment, moving from Indeterminate to Checked leaves Checked True, so
		' CheckedChanged does not fire. In that case this line alone would not enable OK, although
		' a change to any other box in the list would.
		chkDepartment.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkEmailAddress.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkEmail2Address.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkEmail3Address.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkEmailDisplayAs.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkEmail2DisplayAs.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkEmail3DisplayAs.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkFirstName.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkHomeStreetAddress.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkHomeCity.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkHomeState.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkHomeZip.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkHomeCountry.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkHomePhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkHomePhone2.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkHomeFax.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkJobTitle.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkLastName.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkMiddleName.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkMobilePhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkOfficeLocation.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkOtherStreetAddress.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkOtherCity.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkOtherState.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkOtherZip.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkOtherCountry.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkOtherPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkOtherFax.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkPager.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkPrimaryPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkRadioPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkSubject.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkTitle.CheckState = System.Windows.Forms.CheckState.Checked
		
		chkTTYPhone.CheckState = System.Windows.Forms.CheckState.Checked
		
		' Once this method finishes, every contact box reads Checked. The state of the task and
		' appointment boxes is left untouched.
		chkWebPageAddress.CheckState = System.Windows.Forms.CheckState.Checked
		
	End Sub
	
	''' <summary>
	''' Adds the phone-style boxes to the current selection without clearing anything. Email,
	''' address, name and other contact boxes keep their present state. For example, with only
	''' chkEmailAddress checked, pressing this leaves it checked and turns on the phone, fax and
	''' pager boxes listed below. This method sets Checked rather than CheckState, so the change
	''' events fire only for boxes whose Checked value was False.
	''' </summary>
	Private Sub cmdContactPhoneNumbers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdContactPhoneNumbers.Click
		
		' phone numbers
		
		chkAssistantsPhone.Checked = True
		
		chkBusinessPhone.Checked = True
		
		chkBusinessPhone2.Checked = True
		
		' Fax boxes are part of this group along with the phone boxes, as are chkHomeFax and
		' chkOtherFax further down.
		chkBusinessFax.Checked = True
		
		chkCallbackPhone.Checked = True
		
		chkCarPhone.Checked = True
		
		chkCompanyMainPhone.Checked = True
		
		chkHomePhone.Checked = True
		
		chkHomePhone2.Checked = True
		
		chkHomeFax.Checked = True
		
		chkMobilePhone.Checked = True
		
		chkOtherPhone.Checked = True
		
		chkOtherFax.Checked = True
		
		' chkPager is included in the phone group even though it is not named as a phone.
		chkPager.Checked = True
		
		chkPrimaryPhone.Checked = True
		
		chkRadioPhone.Checked = True
		
		' chkTTYPhone is the last box in the phone group. A box that was already checked before
		' the click raises no event and does not, by itself, enable OK.
		chkTTYPhone.Checked = True
		
	End Sub
	
End Class
