' Handles the buttons of the field-selection dialog. The quick-pick buttons tick groups of contact
' checkboxes, and the two task buttons tick or clear all ten task checkboxes. Cancel closes
' without writing anything, while OK persists every checkbox state plus the special-instructions
' text before closing. All persisted values go through SaveSetting under the application title and
' the section GlobalSearchReplace, one key per field, so the stored data is the only thing that
' outlives the dialog. The quick-pick buttons only change the controls; nothing reaches storage
' until OK is pressed.
Imports ElnetoShared
Partial Friend Class frmLookInFields
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Only ever adds ticks: setting Checked to True on the three postal-code boxes leaves every
    ''' other box as it was, and there is no matching clear button, so a user who wants fewer fields
    ''' must untick them by hand.
    ''' </summary>
    Private Sub cmdContactZipPostalCodes_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdContactZipPostalCodes.Click
        chkBusinessZip.Checked = True
        chkHomeZip.Checked = True
        chkOtherZip.Checked = True
    End Sub
    ''' <summary>
    ''' Same additive pattern as the postal-code button, applied to the three e-mail address boxes;
    ''' the matching DisplayAs boxes are left untouched.
    ''' </summary>
    Private Sub cmdContactEmailAddresses_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdContactEmailAddresses.Click
        chkEmailAddress.Checked = True
        chkEmail2Address.Checked = True
        chkEmail3Address.Checked = True
    End Sub
	''' <summary>
	''' Writes CheckState directly rather than Checked, so each of the ten task boxes ends at
	''' exactly Unchecked whatever state it had, including Indeterminate. This list must mirror the
	''' select-all handler below and the task keys written by OK; a task checkbox added to only one
	''' of them would be missed by the others.
	''' </summary>
	Private Sub cmdTaskClearAllFields_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdTaskClearAllFields.Click
		chkTaskActualWork.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskBody.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskBillingInformation.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskCompanies.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskDateCompleted.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskDueDate.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskMileage.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskStartDate.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskSubject.CheckState = System.Windows.Forms.CheckState.Unchecked
		chkTaskTotalWork.CheckState = System.Windows.Forms.CheckState.Unchecked
	End Sub
	''' <summary>
	''' Mirror of the clear handler: the same ten boxes, in the same order, forced to Checked. Like
	''' the other quick-pick buttons it only edits the form, so pressing Cancel afterwards discards
	''' the change.
	''' </summary>
	Private Sub cmdTaskSelectAllFields_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdTaskSelectAllFields.Click
		chkTaskActualWork.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskBody.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskBillingInformation.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskCompanies.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskDateCompleted.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskDueDate.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskMileage.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskStartDate.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskSubject.CheckState = System.Windows.Forms.CheckState.Checked
		chkTaskTotalWork.CheckState = System.Windows.Forms.CheckState.Checked
	End Sub
	''' <summary>
	''' Closes without calling SaveSetting, so the stored values remain whatever the last OK wrote,
	''' and any ticks made in this session are lost.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	''' <summary>
	''' Persists the dialog in one pass and then closes it. Each call is an independent write keyed
	''' by field name. If one throws, keys already written stay changed, later ones keep their old
	''' values, and Close is never reached, which leaves the dialog open.
	''' </summary>
	Private Sub cmdOk_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdOK.Click
		'Save settings

        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "AccountName", CStr(chkAccountName.CheckState))
        ' As on the line above, CStr on a CheckState yields its numeric value rather than its
        ' name: Unchecked is stored as "0", Checked as "1" and Indeterminate as "2", so whatever
        ' reads these keys back must parse numbers.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "AssistantsPhone", CStr(chkAssistantsPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessStreetAddress", CStr(chkBusinessStreetAddress.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessCity", CStr(chkBusinessCity.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessState", CStr(chkBusinessState.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessZip", CStr(chkBusinessZip.CheckState))
        ' The key name and the control name differ here (key BusinessAddressCountry, control
        ' chkBusinessCountry), as they do on the home and other country lines. The key string, not
        ' the control name, identifies the value in storage, so renaming either side must keep the
        ' key unchanged.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessAddressCountry", CStr(chkBusinessCountry.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Body", CStr(chkBody.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessPhone", CStr(chkBusinessPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessPhone2", CStr(chkBusinessPhone2.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessFax", CStr(chkBusinessFax.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "BusinessHomePage", CStr(chkBusinessHomePage.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "CallbackPhone", CStr(chkCallbackPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "CarPhone", CStr(chkCarPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "CompanyMainPhone", CStr(chkCompanyMainPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "CompanyName", CStr(chkCompanyName.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Department", CStr(chkDepartment.CheckState))
        ' These three address keys are the ones the e-mail quick-pick button ticks; the three
        ' DisplayAs keys that follow belong to independent boxes.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "EmailAddress", CStr(chkEmailAddress.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Email2Address", CStr(chkEmail2Address.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Email3Address", CStr(chkEmail3Address.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "EmailDisplayAs", CStr(chkEmailDisplayAs.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Email2DisplayAs", CStr(chkEmail2DisplayAs.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Email3DisplayAs", CStr(chkEmail3DisplayAs.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "FileAs", CStr(chkFileAs.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "FirstName", CStr(chkFirstName.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "HomeStreetAddress", CStr(chkHomeStreetAddress.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "HomeCity", CStr(chkHomeCity.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "HomeState", CStr(chkHomeState.CheckState))
        ' HomeZip, together with BusinessZip above and OtherZip below, makes up the three keys
        ' that the postal-code button ticks.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "HomeZip", CStr(chkHomeZip.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "HomeAddressCountry", CStr(chkHomeCountry.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "HomePhone", CStr(chkHomePhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "HomePhone2", CStr(chkHomePhone2.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "HomeFax", CStr(chkHomeFax.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "JobTitle", CStr(chkJobTitle.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "LastName", CStr(chkLastName.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "MiddleName", CStr(chkMiddleName.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "MobilePhone", CStr(chkMobilePhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "OfficeLocation", CStr(chkOfficeLocation.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "OtherStreetAddress", CStr(chkOtherStreetAddress.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "OtherCity", CStr(chkOtherCity.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "OtherState", CStr(chkOtherState.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "OtherZip", CStr(chkOtherZip.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "OtherAddressCountry", CStr(chkOtherCountry.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "OtherPhone", CStr(chkOtherPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "OtherFax", CStr(chkOtherFax.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Pager", CStr(chkPager.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "PrimaryPhone", CStr(chkPrimaryPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "RadioPhone", CStr(chkRadioPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Subject", CStr(chkSubject.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "Title", CStr(chkTitle.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TTYPhone", CStr(chkTTYPhone.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "WebPageAddress", CStr(chkWebPageAddress.CheckState))
        ' The one key whose value is not a CheckState number: the combo box's Text is stored
        ' verbatim, so it may be any string, including an empty one if nothing was typed or
        ' chosen.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "SpecialInstructions", cboSpecialInstructions.Text)
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "AppointmentSubject", CStr(chkAppointmentSubject.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "AppointmentLocation", CStr(chkAppointmentLocation.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "AppointmentStart", CStr(chkAppointmentStart.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "AppointmentEnd", CStr(chkAppointmentEnd.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "AppointmentBody", CStr(chkAppointmentBody.CheckState))
        ' The ten task keys below follow the same order as the task select and clear handlers,
        ' which makes it easy to check that the three lists cover the same boxes.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskActualWork", CStr(chkTaskActualWork.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskBody", CStr(chkTaskBody.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskBillingInformation", CStr(chkTaskBillingInformation.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskCompanies", CStr(chkTaskCompanies.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskDateCompleted", CStr(chkTaskDateCompleted.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskDueDate", CStr(chkTaskDueDate.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskMileage", CStr(chkTaskMileage.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskStartDate", CStr(chkTaskStartDate.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskSubject", CStr(chkTaskSubject.CheckState))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, "GlobalSearchReplace", "TaskTotalWork", CStr(chkTaskTotalWork.CheckState))
        ' Close comes only after the last write, so the dialog is dismissed only once all its
        ' selections are stored.
        Me.Close()
    End Sub
End Class
