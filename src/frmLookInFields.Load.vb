' Restores the field-selection choices of a search-and-replace dialog each time the form loads.
' Every checkbox, and the special-instructions combo box, reads its state with GetSetting from the
' per-user settings store, under the application title and the shared "GlobalSearchReplace"
' section. The checkboxes from chkAccountName through chkWebPageAddress default to checked when
' nothing has been saved yet. The appointment and task checkboxes default to unchecked. After
' restoring these values, the handler selects the first docking tab.
Imports ElnetoShared.CYSUtil
Partial Friend Class frmLookInFields
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Runs once for each form instance, when it is first shown. The theme is applied before any
	''' saved values are read, and control states are only assigned, never written back, so opening
	''' the form changes no stored setting.
	''' </summary>
	Private Sub frmLookInFields_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call YSUtil_SetTheme(Me)

        ' GetSetting returns the stored value as a string, or the supplied default 1 when the key
        ' is absent, and CShort turns it into a number. That number is then assigned to
        ' CheckState, where 0 means Unchecked, 1 Checked and 2 Indeterminate. For example, a
        ' stored "0" leaves the box unchecked. A stored string that is not numeric makes CShort
        ' throw InvalidCastException, which ends the rest of this handler.
        chkAccountName.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "AccountName", 1))
        chkAssistantsPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "AssistantsPhone", 1))
        chkBusinessStreetAddress.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessStreetAddress", 1))
        chkBusinessCity.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessCity", 1))
        chkBusinessState.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessState", 1))
        chkBusinessZip.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessZip", 1))
        ' The key here is "BusinessAddressCountry", not the control's name without its prefix. A
        ' rename of the checkbox must keep this key string, or the value saved earlier is no
        ' longer found and the default 1 applies.
        chkBusinessCountry.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessAddressCountry", 1))
        chkBody.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Body", 1))
        chkBusinessPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessPhone", 1))
        chkBusinessPhone2.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessPhone2", 1))
        chkBusinessFax.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessFax", 1))
        chkBusinessHomePage.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessHomePage", 1))
        chkCallbackPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "CallbackPhone", 1))
        chkCarPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "CarPhone", 1))
        chkCompanyMainPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "CompanyMainPhone", 1))
        chkCompanyName.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "CompanyName", 1))
        chkDepartment.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Department", 1))
        chkEmailAddress.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "EmailAddress", 1))
        chkEmail2Address.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Email2Address", 1))
        chkEmail3Address.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Email3Address", 1))
        chkEmailDisplayAs.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "EmailDisplayAs", 1))
        chkEmail2DisplayAs.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Email2DisplayAs", 1))
        chkEmail3DisplayAs.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Email3DisplayAs", 1))
        chkFileAs.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "FileAs", 1))
        chkFirstName.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "FirstName", 1))
        chkHomeStreetAddress.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeStreetAddress", 1))
        chkHomeCity.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeCity", 1))
        chkHomeState.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeState", 1))
        chkHomeZip.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeZip", 1))
        ' This is the same pattern as the business country box: the key is "HomeAddressCountry"
        ' while the control is chkHomeCountry.
        chkHomeCountry.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeAddressCountry", 1))
        chkHomePhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomePhone", 1))
        chkHomePhone2.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomePhone2", 1))
        chkHomeFax.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeFax", 1))
        chkJobTitle.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "JobTitle", 1))
        chkLastName.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "LastName", 1))
        chkMiddleName.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "MiddleName", 1))
        chkMobilePhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "MobilePhone", 1))
        chkOfficeLocation.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "OfficeLocation", 1))
        chkOtherStreetAddress.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherStreetAddress", 1))
        chkOtherCity.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherCity", 1))
        chkOtherState.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherState", 1))
        chkOtherZip.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherZip", 1))
        ' Again the key is "OtherAddressCountry", while the control is chkOtherCountry.
        chkOtherCountry.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherAddressCountry", 1))
        chkOtherPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherPhone", 1))
        chkOtherFax.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherFax", 1))
        chkPager.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Pager", 1))
        chkPrimaryPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "PrimaryPhone", 1))
        chkRadioPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "RadioPhone", 1))
        chkSubject.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Subject", 1))
        chkTitle.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "Title", 1))
        chkTTYPhone.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TTYPhone", 1))
        chkWebPageAddress.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "WebPageAddress", 1))
        ' The list is cleared and then refilled, so it always holds exactly these two entries in
        ' this order, whatever the designer put in it.
        cboSpecialInstructions.Items.Clear()
        cboSpecialInstructions.Items.Add(m_lookInPhoneNone)
        cboSpecialInstructions.Items.Add(m_lookInPhoneAreaCodes)
        ' Text is set only after both items are in the list, so that a saved value equal to one of
        ' them corresponds to an existing entry. When no setting exists, the default is the same
        ' m_lookInPhoneNone string that was added first.
        cboSpecialInstructions.Text = GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "SpecialInstructions", m_lookInPhoneNone)

        ' The appointment fields use a default of 0, so on a first run they start unchecked,
        ' unlike the fields above. Once a value is stored, it replaces this default exactly as it
        ' does for the checked-by-default boxes.
        chkAppointmentSubject.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentSubject", 0))
        chkAppointmentLocation.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentLocation", 0))
        chkAppointmentStart.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentStart", 0))
        chkAppointmentEnd.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentEnd", 0))
		chkAppointmentBody.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentBody", 0))

        ' The task fields share the same section and also default to 0 (unchecked). Each key is
        ' prefixed with "Task" so that it cannot collide with similar names above, such as "Body"
        ' and "Subject", within the one section.
        chkTaskActualWork.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskActualWork", 0))
        chkTaskBody.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskBody", 0))
        chkTaskBillingInformation.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskBillingInformation", 0))
        chkTaskCompanies.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskCompanies", 0))
        chkTaskDateCompleted.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskDateCompleted", 0))
        chkTaskDueDate.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskDueDate", 0))
        chkTaskMileage.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskMileage", 0))
        chkTaskStartDate.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskStartDate", 0))
        chkTaskSubject.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskSubject", 0))
        chkTaskTotalWork.CheckState = CShort(GetSetting(YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskTotalWork", 0))

        ' This always opens the form on the first tab, whatever tab was showing when the form was
        ' last used, because the selected tab is not among the restored settings.
        C1DockingTab1.SelectedIndex = 0
    End Sub
End Class
