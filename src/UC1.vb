' Settings page, hosted by a larger program, that runs a regular-expression search and replace
' over the contact, appointment and task items of chosen Outlook folders. The host hands itself in
' through SetHost, and the load handler then fills the controls through LoadValues. Edits mark the
' page dirty, and Apply writes the search text, replacement, case flag and folder list to the
' application settings store under the section GlobalSearchReplace. Replace reads all of this back
' from that store, not from the controls, so it will not run while unsaved edits exist. For each
' item it calls a routine for that item's type, which rewrites the selected fields through
' ReplaceRegularExpressionMatch and logs each old value through UndoSave; the item is saved only
' when a field changed.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports ElnetoShared
Imports ElnetoInterfaceEngine
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' COM-visible page registered under the ProgId shown. The host drives it through IModulePropAPI
''' (Dirty, Enabled, Apply, LoadValues, SendPropMessage) and through the public SetHost, which sits
''' outside that interface. SetHost must be called before hot help, status notices, the folder
''' pickers or Replace can reach the host.
''' </summary>
<System.Runtime.InteropServices.ProgId("UC1_NET.UC1")> Public Class UC1
	Implements ElnetoInterfaceEngine.IModulePropAPI

	''' <summary>
	''' Late-bound host object. The code calls OnStatusChange, SetHotHelp, OutlookApplication and
	''' Engine on it. It stays Nothing until SetHost; SetDirty and HandleMouseMove test for Nothing,
	''' but the folder pickers and Replace use it without a test.
	''' </summary>
	Dim m_host As Object
	''' <summary>
	''' Set by any edit made after loading, and cleared by Apply and at the end of the load handler.
	''' Replace refuses to run while it is True, because Replace works from the saved settings and
	''' would ignore the unsaved edits.
	''' </summary>
	Dim m_isDirty As Boolean
	''' <summary>
	''' True only while the load handler fills the controls, so the TextChanged and
	''' CheckStateChanged events raised by that filling do not mark the page dirty.
	''' </summary>
	Dim m_initializing As Boolean
	''' <summary>
	''' Folders to search. LoadValues keys each one by EntryId &amp; ":" &amp; StoreId. The
	''' dictionary is passed to PickOutlookFolders, the list box is rebuilt from it afterwards, and
	''' Apply writes it out in enumeration order.
	''' </summary>
	Dim m_searchFolderList As System.Collections.Generic.Dictionary(Of String, CFolder)
	''' <summary>
	''' Name of the control whose help was last sent to the host. HandleMouseMove skips the host
	''' call while the mouse stays over that control, and an empty value forces the next move to
	''' send again.
	''' </summary>
	Dim m_lastHotHelp As String
	''' <summary>
	''' Error text sent to the host with every hot-help update. RefreshErrorState sets it to an
	''' empty string, which is the only value the code here gives it.
	''' </summary>
	Dim m_errorState As String
	''' <summary>
	''' Help text for each control, keyed by the control's Name and built by LoadHelpText from the
	''' language strings.
	''' </summary>
	Dim m_helpTexts As Dictionary(Of String, String)
	''' <summary>
	''' Language strings for this page, filled during load and looked up by numeric-string ids such
	''' as "1" or "17". LoadHelpText and both folder pickers read it, so it must be loaded before
	''' either runs.
	''' </summary>
	Dim m_langStrings As Dictionary(Of String, String)

	'Look In
	Dim m_lookInAccountName As Integer
	''' <summary>
	''' Like m_lookInAccountName above, each of these contact flags is read from settings by
	''' LoadLookInFields at the start of every Replace. A nonzero value makes
	''' SearchAndReplaceContacts search and rewrite the matching contact property, and a missing
	''' setting reads as 0, so that field is skipped.
	''' </summary>
	Dim m_lookInAssistantsPhone As Integer
	Dim m_lookInBusinessStreetAddress As Integer
	Dim m_lookInBusinessCity As Integer
	Dim m_lookInBusinessState As Integer
	Dim m_lookInBusinessZip As Integer
	''' <summary>
	''' Read from the setting key BusinessAddressCountry rather than BusinessCountry; the home and
	''' other country flags use keys ending in AddressCountry in the same way.
	''' </summary>
	Dim m_lookInBusinessCountry As Integer
	Dim m_lookInBody As Integer
	Dim m_lookInBusinessPhone As Integer
	Dim m_lookInBusinessPhone2 As Integer
	Dim m_lookInBusinessFax As Integer
	Dim m_lookInBusinessHomePage As Integer
	Dim m_lookInCallbackPhone As Integer
	Dim m_lookInCarPhone As Integer
	Dim m_lookInCompanyMainPhone As Integer
	Dim m_lookInCompanyName As Integer
	Dim m_lookInDepartment As Integer
	Dim m_lookInEmailAddress As Integer
	Dim m_lookInEmail2Address As Integer
	Dim m_lookInEmail3Address As Integer
	Dim m_lookInEmailDisplayAs As Integer
	Dim m_lookInEmail2DisplayAs As Integer
	Dim m_lookInEmail3DisplayAs As Integer
	Dim m_lookInFirstName As Integer
	Dim m_lookInFileAs As Integer
	Dim m_lookInHomeStreetAddress As Integer
	Dim m_lookInHomeCity As Integer
	Dim m_lookInHomeState As Integer
	Dim m_lookInHomeZip As Integer
	Dim m_lookInHomeCountry As Integer
	Dim m_lookInHomePhone As Integer
	Dim m_lookInHomePhone2 As Integer
	Dim m_lookInHomeFax As Integer
	Dim m_lookInJobTitle As Integer
	Dim m_lookInLastName As Integer
	Dim m_lookInMiddleName As Integer
	Dim m_lookInMobilePhone As Integer
	Dim m_lookInOfficeLocation As Integer
	Dim m_lookInOtherStreetAddress As Integer
	Dim m_lookInOtherCity As Integer
	Dim m_lookInOtherState As Integer
	Dim m_lookInOtherZip As Integer
	Dim m_lookInOtherCountry As Integer
	Dim m_lookInOtherPhone As Integer
	Dim m_lookInOtherFax As Integer
	Dim m_lookInPager As Integer
	Dim m_lookInPrimaryPhone As Integer
	Dim m_lookInRadioPhone As Integer
	Dim m_lookInSubject As Integer
	Dim m_lookInTitle As Integer
	Dim m_lookInTTYPhone As Integer
	Dim m_lookInWebPageAddress As Integer
	''' <summary>
	''' Unlike the Integer flags this one is a string. When it equals m_lookInPhoneAreaCodes,
	''' SearchAndReplaceContacts wraps the search and replacement in parentheses before matching.
	''' Its default, when the setting is missing, is m_lookInPhoneNone.
	''' </summary>
	Dim m_lookInSpecialInstructions As String

	'Look In Common Outlook items
	Dim m_lookInAppointmentSubject As Integer
	''' <summary>
	''' The appointment flags work like the contact flags, including m_lookInAppointmentSubject
	''' above, but only SearchAndReplaceAppointments reads them.
	''' </summary>
	Dim m_lookInAppointmentLocation As Integer
	Dim m_lookInAppointmentStart As Integer
	Dim m_lookInAppointmentEnd As Integer
	Dim m_lookInAppointmentBody As Integer

	'Look In Task items
	Dim m_lookInTaskActualWork As Integer
	''' <summary>
	''' The task flags, including m_lookInTaskActualWork above, are read only by
	''' SearchAndReplaceTasks: nonzero selects the field, and a missing setting leaves it off.
	''' </summary>
	Dim m_lookInTaskBody As Integer
	Dim m_lookInTaskBillingInformation As Integer
	Dim m_lookInTaskCompanies As Integer
	Dim m_lookInTaskDateCompleted As Integer
	Dim m_lookInTaskDueDate As Integer
	Dim m_lookInTaskMileage As Integer
	Dim m_lookInTaskStartDate As Integer
	Dim m_lookInTaskSubject As Integer
	Dim m_lookInTaskTotalWork As Integer

    ''' <summary>
    ''' Called by every edit handler. During load it leaves the dirty flag and the host alone.
    ''' Otherwise it marks the page dirty and reports the change through the host's OnStatusChange.
    ''' In both cases it then clears the error state and the hot help.
    ''' </summary>
    Private Sub SetDirty()

        On Error GoTo ErrHandler

        If Not m_initializing Then
            m_isDirty = True
            If m_host IsNot Nothing Then
                m_host.OnStatusChange()
            End If
        End If

        ' Runs during load as well, so each control filled by LoadValues also sends an empty hot
        ' help to the host, if a host is already set.
        RefreshErrorState()

        Exit Sub

ErrHandler:
        ' Any failure, for example a host without OnStatusChange, ends here with only a message,
        ' and m_isDirty may already be True at that point.
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, , "GlobalSearchReplace.SetDirty")

    End Sub

    ''' <summary>
    ''' This handler and the two text handlers below only mark the page dirty and never compare
    ''' values, so typing the original text back still requires Apply before Replace will run.
    ''' </summary>
    Private Sub chkCaseSensitive_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCaseSensitive.CheckStateChanged

        SetDirty()

    End Sub

    Private Sub txtReplaceWith_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtReplaceWith.TextChanged

        SetDirty()

    End Sub

    Private Sub txtSearchFor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSearchFor.TextChanged

        SetDirty()

    End Sub

	''' <summary>
	''' Shows the look-in field dialog modally. The page does not read the choices here; Replace
	''' reads the look-in flags from the settings store through LoadLookInFields each time it runs.
	''' </summary>
	Private Sub cmdChooseFields_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChooseFields.Click

        Dim lookInFields As frmLookInFields = New frmLookInFields
        lookInFields.ShowDialog()
        lookInFields = Nothing

        ' Marks the page dirty whatever the dialog's outcome, so even closing it without changes
        ' blocks Replace until Apply.
        SetDirty()

    End Sub

	''' <summary>
	''' Same flow as the single-folder handler, except that it passes True instead of False as the
	''' second argument to PickOutlookFolders.
	''' </summary>
	Private Sub cmdChooseMultiFolder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChooseMultiFolder.Click

        On Error GoTo ErrFailed

        Dim folderPicker As CExtendedMAPIProperties
        Dim outlookApp As Microsoft.Office.Interop.Outlook.Application

        folderPicker = New CExtendedMAPIProperties

        outlookApp = m_host.OutlookApplication

        ' PickOutlookFolders receives the Outlook application, m_searchFolderList and language
        ' string 17. Only a True result rebuilds the list box and marks the page dirty, so a False
        ' result leaves both as they were.
        If (folderPicker.PickOutlookFolders(outlookApp, True, m_searchFolderList, _
                                          CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "17"), "")) Then
            'Walk through and pick up each folder

            lstFolderList.ClearItems()

            ' Shows names only, in dictionary enumeration order; the entry and store ids stay in
            ' m_searchFolderList for Apply to save.
            For Each kvp As KeyValuePair(Of String, CFolder) In m_searchFolderList
                lstFolderList.AddItem(kvp.Value.Name)
            Next

            SetDirty()

        End If

        Exit Sub

' A failure, including a host that is Nothing, only shows a message; the list box and dirty flag
' keep whatever state was reached before it.
ErrFailed:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, _
                              , "GlobalSearchReplace.ChooseMultiFolderButton")

    End Sub

	''' <summary>
	''' Lets the user choose the folders to search through PickOutlookFolders with False as its
	''' second argument. A True result replaces the list box contents with the names now in
	''' m_searchFolderList and marks the page dirty.
	''' </summary>
	Private Sub cmdChooseFolder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChooseFolder.Click

        On Error GoTo ErrFailed

        Dim folderPicker As CExtendedMAPIProperties
        Dim olApp As Microsoft.Office.Interop.Outlook.Application

        folderPicker = New CExtendedMAPIProperties

        olApp = m_host.OutlookApplication

        If (folderPicker.PickOutlookFolders(olApp, False, m_searchFolderList, _
                                          CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "17"), "")) Then
            'Walk through and pick up each folder

            lstFolderList.ClearItems()

            For Each kvp As KeyValuePair(Of String, CFolder) In m_searchFolderList
                lstFolderList.AddItem(kvp.Value.Name)
            Next

            SetDirty()

        End If

        olApp = Nothing

        Exit Sub

ErrFailed:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, _
                             , "GlobalSearchReplace.ChooseFolderButton")

        Err.Clear()

    End Sub

	''' <summary>
	''' Runs the replacement across every saved folder. It checks three gates in order: unsaved
	''' edits, an empty search text, then a Yes/No confirmation, and only a Yes reaches the loop.
	''' Each contact, appointment or task item is wrapped in its matching safe-item object, handed
	''' to the routine for its type, and saved only if that routine reports a change. Any error not
	''' caught inside those routines ends the whole run at ErrFailed.
	''' </summary>
	Private Sub cmdReplace_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReplace.Click

        On Error GoTo ErrFailed

        Dim ieEngine As IEngineAPI
        Dim olApplication As Microsoft.Office.Interop.Outlook.Application
        Dim outlookNameSpace As Microsoft.Office.Interop.Outlook.NameSpace
        Dim outlookFolder As Microsoft.Office.Interop.Outlook.MAPIFolder
        Dim outlookItems As Microsoft.Office.Interop.Outlook.Items
        Dim outlookItem As Object
        Dim outlookContact As Microsoft.Office.Interop.Outlook.ContactItem
        Dim safeOutlookContact As Object
        Dim outlookAppointment As Microsoft.Office.Interop.Outlook.AppointmentItem
        Dim safeOutlookAppointment As Object
        Dim outlookTask As Microsoft.Office.Interop.Outlook.TaskItem
        Dim safeOutlookTask As Object
        Dim folderCount As Integer
        Dim folderIndex As Integer
        Dim folderName As String
        Dim folderEntryId As String
        Dim folderStoreId As String
        Dim wasItemChanged As Boolean
        Dim itemIndex As Integer
        ' Step marker reported by the error handler. The appointment and task branches reuse the
        ' same values 20 to 28, so only the folder name in the message and the item types present
        ' tell those branches apart.
        Dim LastLineNumber As Integer
        ' Despite its name, this is a running total over all folders, shown in the final summary.
        Dim itemsInFolder As Integer
        Dim defaultContactsFolder As Microsoft.Office.Interop.Outlook.MAPIFolder
        Dim ans As MsgBoxResult
        Dim rawSearchFor As String
        Dim rawReplaceWith As String
        Dim caseSensitive As Integer
        Dim message As String

        ' Folders and look-in flags come from the settings store, so unsaved edits would be
        ' ignored; the page demands Apply first.
        If m_isDirty Then
            MsgBox("You must click Apply to save your settings, then you can click Replace.", , "Global Search And Replace")
        ElseIf txtSearchFor.Text = "" Then
            MsgBox("Error occurred.  Reason: No pattern specified.", , "Global Search And Replace")
        Else
            ' The confirmation quotes the raw texts, but the search text is used as a regular
            ' expression, so characters such as . or ( act as pattern syntax rather than as
            ' literal characters.
            ans = MsgBox("Are you SURE you want to replace all occurrences of '" & txtSearchFor.Text & "' with '" & txtReplaceWith.Text & "'", MsgBoxStyle.YesNo, "Global Search And Replace")
            If ans = MsgBoxResult.Yes Then
                LastLineNumber = 2
                ' The engine supplies YSGetFolder, which resolves a folder from its saved entry
                ' and store ids.
                ieEngine = m_host.Engine

                olApplication = m_host.OutlookApplication

                LastLineNumber = 4
                outlookNameSpace = olApplication.GetNamespace("MAPI")
                defaultContactsFolder = outlookNameSpace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderContacts)

                LastLineNumber = 6
                ' FolderCount and the indexed FolderName, FolderEntryId and FolderStoreId keys are
                ' the ones Apply writes. A missing count reads as 0, the loop below does not run,
                ' and the summary reads Updated 0 items in 0 folders.
                folderCount = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderCount", "0"))
                itemsInFolder = 0
                rawSearchFor = txtSearchFor.Text
                rawReplaceWith = txtReplaceWith.Text
                ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate;
                ' ReplaceRegularExpressionMatch treats only 0 as case-insensitive.
                caseSensitive = CInt(chkCaseSensitive.CheckState)

                ' Loaded once per run, after all gates pass, so look-in choices saved since the
                ' page opened take effect.
                Call LoadLookInFields()
                For folderIndex = 0 To folderCount - 1
                    folderName = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderName" & CStr(folderIndex), "Not Found")
                    folderEntryId = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderEntryId" & CStr(folderIndex), "Not Found")
                    folderStoreId = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderStoreId" & CStr(folderIndex), "Not Found")

                    ' A folder is skipped when its name or entry id setting is missing. The store
                    ' id is not checked here and may reach YSGetFolder as the text Not Found.
                    If (folderName <> "Not Found") And (folderEntryId <> "Not Found") Then
                        ' An entry id of Uninitialized is mapped to the namespace's default
                        ' Contacts folder. Its real entry and store ids are used for this run only
                        ' and are not written back to the settings.
                        If (folderEntryId = "Uninitialized") Then
                            outlookFolder = outlookNameSpace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderContacts)
                            folderEntryId = outlookFolder.EntryID
                            folderStoreId = outlookFolder.StoreID

                            outlookFolder = Nothing
                        End If

                        ' The label and its Refresh show the current folder while the loop runs on
                        ' the UI thread.
                        lblFolderName.Text = "Folder: " & folderName
                        lblFolderName.Visible = True
                        lblFolderName.Refresh()

                        LastLineNumber = 10
                        ' A Nothing result skips the folder without a message, but the folder
                        ' still counts in the summary's folder total.
                        outlookFolder = ieEngine.YSGetFolder(folderEntryId, folderStoreId)
                        If (outlookFolder IsNot Nothing) Then
                            outlookItems = outlookFolder.Items

                            ' The bar runs from 1 to the item count so that each 1-based item
                            ' index can be used directly as its value.
                            ProgressBar1.Minimum = 1
                            ProgressBar1.Maximum = outlookItems.Count
                            ProgressBar1.Enabled = True

                            WriteToLog("cmdReplace_Click", _
                                        outlookFolder.Name & "Count of items in folder '" & outlookFolder.Name & "': " & CStr(outlookItems.Count))
                            WriteToLog("cmdReplace_Click", _
                                        "Looking for '" & rawSearchFor & "' replacing with '" & rawReplaceWith & "'; Case sensitive: " & CStr(caseSensitive))

                            ' Outlook Items collections are indexed from 1. The loop bound Count
                            ' is evaluated once, when the loop starts.
                            For itemIndex = 1 To outlookItems.Count
                                ProgressBar1.Value = itemIndex
                                ProgressBar1.Refresh()

                                outlookItem = outlookItems.Item(itemIndex)

                                ' Dispatch is by the type-name string from
                                ' CYSUtil.OutlookTypeName, and items whose name is none of the
                                ' three are left untouched.
                                If CYSUtil.OutlookTypeName(outlookItem) = "ContactItem" Then
                                    LastLineNumber = 11
                                    outlookContact = outlookItem
                                    ' The Outlook item is assigned to the Item property of a COM
                                    ' object created from this ProgId, and both the search routine
                                    ' and Save work through that wrapper.
                                    safeOutlookContact = CreateObject("SSOutlook.SSSafeContactItem")
                                    safeOutlookContact.Item = outlookContact
                                    wasItemChanged = SearchAndReplaceContacts(folderStoreId, folderEntryId, safeOutlookContact, rawSearchFor, rawReplaceWith, caseSensitive)
                                    LastLineNumber = 12
                                    ' Save is called only for changed items, and itemsInFolder
                                    ' counts saved items, not fields. Example: one contact with
                                    ' three changed fields adds 1.
                                    If (wasItemChanged) Then
                                        LastLineNumber = 18
                                        safeOutlookContact.Save()
                                        itemsInFolder = itemsInFolder + 1
                                    End If
                                    ' Clearing both references on each pass lets the error handler
                                    ' tell whether a contact was being processed when a failure
                                    ' hit.
                                    outlookContact = Nothing
                                    safeOutlookContact = Nothing
                                ElseIf CYSUtil.OutlookTypeName(outlookItem) = "AppointmentItem" Then
                                    LastLineNumber = 20
                                    outlookAppointment = outlookItem
                                    LastLineNumber = 22
                                    safeOutlookAppointment = CreateObject("SSOutlook.SSSafeAppointmentItem")
                                    LastLineNumber = 24
                                    safeOutlookAppointment.Item = outlookAppointment
                                    LastLineNumber = 26
                                    ' The appointment and task routines receive the raw search and
                                    ' replacement; only the contact routine applies the area-code
                                    ' rewriting.
                                    wasItemChanged = SearchAndReplaceAppointments(folderStoreId, folderEntryId, safeOutlookAppointment, rawSearchFor, rawReplaceWith, caseSensitive)
                                    If wasItemChanged Then
                                        LastLineNumber = 28
                                        safeOutlookAppointment.Save()
                                        itemsInFolder = itemsInFolder + 1
                                    End If

                                    outlookAppointment = Nothing
                                    safeOutlookAppointment = Nothing
                                ElseIf CYSUtil.OutlookTypeName(outlookItem) = "TaskItem" Then
                                    LastLineNumber = 20
                                    outlookTask = outlookItem
                                    LastLineNumber = 22
                                    safeOutlookTask = CreateObject("SSOutlook.SSSafeTaskItem")
                                    LastLineNumber = 24
                                    safeOutlookTask.Item = outlookTask
                                    LastLineNumber = 26
                                    wasItemChanged = SearchAndReplaceTasks(folderStoreId, folderEntryId, safeOutlookTask, rawSearchFor, rawReplaceWith, caseSensitive)
                                    If wasItemChanged Then
                                        LastLineNumber = 28
                                        safeOutlookTask.Save()
                                        itemsInFolder = itemsInFolder + 1
                                    End If

                                    outlookTask = Nothing
                                    safeOutlookTask = Nothing
                                End If

                                outlookItem = Nothing
                            Next itemIndex

                            outlookItems = Nothing
                        End If

                        outlookFolder = Nothing
                    End If
                Next folderIndex
                ' After the last folder the bar resets and the label switches from the folder name
                ' to a summary. Example: two saved folders with 3 and 4 items saved give Updated 7
                ' items in 2 folders, and a FolderCount of 1 selects the singular word folder.
                ProgressBar1.Value = ProgressBar1.Minimum
                ProgressBar1.Enabled = False
                If folderCount = 1 Then
                    lblFolderName.Text = "Updated " & itemsInFolder & " items in " & folderCount & " folder"
                Else
                    lblFolderName.Text = "Updated " & itemsInFolder & " items in " & folderCount & " folders"
                End If

                outlookItems = Nothing
                outlookNameSpace = Nothing
                olApplication = Nothing
                ieEngine = Nothing
            End If
        End If

        Exit Sub
' The run is not resumed after an error: the remaining items and folders are left unvisited, and
' the progress bar and label keep their last state.
ErrFailed:
        ' safeOutlookContact is non-Nothing only while a contact's branch is running, so the
        ' contact's name is added only to failures during a contact; otherwise the folder name is
        ' added if one has been read.
        If Not safeOutlookContact Is Nothing Then
            message = "Error occurred.  LastLineNumber: " & CStr(LastLineNumber) & "  Folder: " & folderName & "  Contact: " & safeOutlookContact.FullNameAndCompany & "  Reason: " & Err.Description
            CYSUtil.YSUtil_MsgBox(message, , "GlobalSearchReplace.cmdConvert")
        Else
            ' folderName is still empty only before the first folder's settings are read, so
            ' failures while getting the engine, the namespace or the count get the shortest
            ' message.
            If Not folderName = "" Then
                message = "Error occurred.  LastLineNumber: " & CStr(LastLineNumber) & "  Folder: " & folderName & "  Reason: " & Err.Description
                CYSUtil.YSUtil_MsgBox(message, , "GlobalSearchReplace.cmdConvert")
            Else
                message = "Error occurred.  LastLineNumber: " & CStr(LastLineNumber) & "  Reason: " & Err.Description
                CYSUtil.YSUtil_MsgBox(message, , "GlobalSearchReplace.cmdConvert")
            End If
        End If

    End Sub

	''' <summary>
	''' Handles Load, whatever its name says. The order matters: the language strings must exist
	''' before LoadHelpText reads them, and m_initializing must be True while LoadValues fills the
	''' controls so that their change events do not mark the page dirty. m_isDirty is then set False
	''' explicitly, so the page always starts clean after loading.
	''' </summary>
	Private Sub UserControl_Show() Handles MyBase.Load

        m_initializing = True

        CYSUtil.YSUtil_SetTheme(Me)

        CYSUtil.YSUtil_LoadLanguageStrings(m_langStrings, "GlobalSearchReplace")
        LoadHelpText()
        SetControlsWithLocalStrings()
        LoadValues()

        RefreshErrorState()

        m_isDirty = False
        m_initializing = False

    End Sub

	''' <summary>
	''' Releases the help texts, folder list and host. Afterwards hot help and status notices are
	''' skipped because they test m_host for Nothing, and Apply would save a FolderCount of 0
	''' because the list is Nothing.
	''' </summary>
	Private Sub UserControl_Terminate()

        m_helpTexts = Nothing
        m_searchFolderList = Nothing
        m_host = Nothing

    End Sub

	''' <summary>
	''' Stores the host for the later late-bound calls. It must come before the load handler runs if
	''' the load-time hot-help reset is to reach the host, since HandleMouseMove skips the host
	''' while m_host is Nothing.
	''' </summary>
	Public Sub SetHost(ByRef theHost As Object)

        m_host = theHost

    End Sub

	''' <summary>
	''' Tells the host whether Apply is needed, by reporting m_isDirty as SetDirty, Apply and the
	''' load handler last left it.
	''' </summary>
	Public ReadOnly Property Dirty() As Boolean Implements ElnetoInterfaceEngine.IModulePropAPI.Dirty
		Get
			Dirty = m_isDirty
		End Get
	End Property

	''' <summary>
	''' Sets Enabled on each control held directly in this page's Controls collection; controls
	''' nested inside containers are not visited themselves, and the value is not stored.
	''' </summary>
	Public WriteOnly Property Enabled() As Boolean Implements ElnetoInterfaceEngine.IModulePropAPI.Enabled
        Set(ByVal Value As Boolean)

            Dim crControl As Object
            For Each crControl In Me.Controls()
                crControl.Enabled = Value
            Next

        End Set
	End Property

	''' <summary>
	''' Writes the page's current state to the settings store under the GlobalSearchReplace section,
	''' using the same keys that LoadValues and Replace read. The search text, replacement and
	''' numeric CheckState come first, then the folder count and one indexed name, entry id and
	''' store id triple per folder.
	''' </summary>
	Public Sub Apply() Implements ElnetoInterfaceEngine.IModulePropAPI.Apply

        SaveSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "SearchFor", txtSearchFor.Text)
        SaveSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "ReplaceWith", txtReplaceWith.Text)
        SaveSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "CaseSensitive", CStr(chkCaseSensitive.CheckState))

        ' With no folder list only a FolderCount of 0 is written. Older indexed folder keys stay
        ' in the store but are never read, since every reader loops only up to FolderCount.
        If m_searchFolderList IsNot Nothing Then
            ' index starts at 0, the Integer default, matching the 0-based loops in LoadValues and
            ' Replace. Example: two folders are written as FolderName0 and FolderName1 with
            ' FolderCount 2.
            Dim index As Integer
            SaveSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderCount", CStr(m_searchFolderList.Count))
            For Each kvp As KeyValuePair(Of String, CFolder) In m_searchFolderList
                SaveSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderName" & CStr(index), kvp.Value.Name)
                SaveSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderEntryId" & CStr(index), kvp.Value.EntryId)
                SaveSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderStoreId" & CStr(index), kvp.Value.StoreId)
                index = index + 1
            Next
        Else
            SaveSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderCount", "0")
        End If

		' Clearing the flag does not call the host's OnStatusChange; only SetDirty sends status
		' notices.
		m_isDirty = False
		
	End Sub

	''' <summary>
	''' Fills the controls and m_searchFolderList from the settings store. The dictionary is rebuilt
	''' from scratch, so folders picked but never applied are dropped. Missing text settings read as
	''' empty, and a missing case flag or folder count reads as 0.
	''' </summary>
	Public Sub LoadValues() Implements ElnetoInterfaceEngine.IModulePropAPI.LoadValues
		
		On Error GoTo ErrHandler
		
        Dim folderName As String
        Dim folderEntryId As String
        Dim folderStoreId As String
        Dim folderCount As Integer
        Dim folderIndex As Integer
        Dim folder As CFolder
		Dim lastLineNumber As Integer
		
		lastLineNumber = 4

        txtSearchFor.Text = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "SearchFor", "")
        txtReplaceWith.Text = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "ReplaceWith", "")
        ' CheckState was saved as its number, so this reads back 0, 1 or 2. A non-numeric stored
        ' value makes CInt fail and jumps to the handler before the folder list is loaded.
        chkCaseSensitive.CheckState = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "CaseSensitive", "0"))

        lastLineNumber = 6

        lblFolderName.Text = ""
        ProgressBar1.Enabled = False

        lastLineNumber = 8
        folderCount = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderCount", "0"))

        lastLineNumber = 10
        m_searchFolderList = New Dictionary(Of String, CFolder)

        lstFolderList.ColumnHeaders = False
        lstFolderList.ExtendRightColumn = True
        lstFolderList.ClearItems()

        ' An index is loaded only if both its name and its entry id exist; an index missing either
        ' is skipped, so the list can hold fewer folders than FolderCount.
        For folderIndex = 0 To folderCount - 1
            folderName = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderName" & CStr(folderIndex), "Not Found")
            If folderName <> "Not Found" Then
                folderEntryId = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderEntryId" & CStr(folderIndex), "Not Found")
                ' A missing store id defaults to an empty string here, whereas Replace defaults it
                ' to Not Found.
                folderStoreId = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FolderStoreId" & CStr(folderIndex), "")

                If (folderEntryId <> "Not Found") Then
                    lstFolderList.AddItem(folderName)

                    folder = New CFolder()
                    folder.Name = folderName
                    folder.EntryId = folderEntryId
                    ' An empty stored id leaves StoreId at whatever a new CFolder holds, and the
                    ' dictionary key below is built from that value.
                    If (folderStoreId <> "") Then
                        folder.StoreId = folderStoreId
                    End If
                    ' Add throws on a repeated entry-and-store key, which jumps to the handler and
                    ' stops loading at that folder.
                    m_searchFolderList.Add(folder.EntryId & ":" & folder.StoreId, folder)

                    folder = Nothing
                End If
            End If
        Next

        Exit Sub

ErrHandler:
        ' lastLineNumber shows the last step reached, and the error ends loading at that point.
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description & "  LastLineNumber: " & lastLineNumber, , "GlobalSearchReplace.LoadValues")

    End Sub

	''' <summary>
	''' Only the message ResetHelpText has an effect: it clears m_lastHotHelp so that the next mouse
	''' move over any control sends its help again. Every message, known or not, is answered with
	''' ok.
	''' </summary>
	Public Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String Implements ElnetoInterfaceEngine.IModulePropAPI.SendPropMessage

        If (theMessage = "ResetHelpText") Then
            m_lastHotHelp = ""
        End If

        SendPropMessage = "ok"
    End Function

	''' <summary>
	''' Clears the error text and sends an empty help text, which also resets m_lastHotHelp through
	''' HandleMouseMove's empty-name branch.
	''' </summary>
	Private Sub RefreshErrorState()

        m_errorState = ""

        HandleMouseMove("")

    End Sub

    ''' <summary>
    ''' With an empty name it always sends empty help and forgets the last control. With a control
    ''' name it looks up and sends that control's help only when the name differs from the last one
    ''' sent. Example: moving over txtSearchFor three times in a row sends its help once. Without a
    ''' host nothing happens, and m_lastHotHelp stays as it was.
    ''' </summary>
    Private Sub HandleMouseMove(ByRef theControlName As String)

        Dim aHelpText As String

        aHelpText = ""

        If Not (m_host Is Nothing) Then
            If theControlName = "" Then
                m_lastHotHelp = ""
                Call m_host.SetHotHelp(aHelpText, m_errorState)
            Else
                If Not (m_lastHotHelp = theControlName) Then
                    m_lastHotHelp = theControlName
                    ' Every control with a MouseMove handler in this class has an entry in
                    ' m_helpTexts, added by LoadHelpText under the same Name.
                    aHelpText = CYSUtil.YSUtil_GetHelpForControl(m_helpTexts, theControlName)
                    Call m_host.SetHotHelp(aHelpText, m_errorState)
                End If
            End If
        End If

    End Sub

	''' <summary>
	''' Has an empty body, so the captions stay as set in the designer; the language strings reach
	''' the page only through the help texts and the picker prompt.
	''' </summary>
	Private Sub SetControlsWithLocalStrings()

	End Sub

    ''' <summary>
    ''' Maps each control's Name to a language string id. A label and the control it describes share
    ''' an id: lblSearchFor and txtSearchFor both use 1, and the three folder controls all use 9.
    ''' Dictionary.Add throws on a repeated name, and that exception would leave the load handler,
    ''' which has no error handler.
    ''' </summary>
    Private Sub LoadHelpText()

        m_helpTexts = New Dictionary(Of String, String)

        m_helpTexts.Add(Me.lblSearchFor.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "1"))
        m_helpTexts.Add(Me.txtSearchFor.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "1"))
        m_helpTexts.Add(Me.chkCaseSensitive.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "3"))
        m_helpTexts.Add(Me.lblReplaceWith.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "5"))
        m_helpTexts.Add(Me.txtReplaceWith.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "5"))
        m_helpTexts.Add(Me.lblLookIn.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "7"))
        m_helpTexts.Add(Me.cmdChooseFields.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "7"))
        m_helpTexts.Add(Me.lstFolderList.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "9"))
        m_helpTexts.Add(Me.cmdChooseFolder.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "9"))
        m_helpTexts.Add(Me.cmdChooseMultiFolder.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "9"))
        m_helpTexts.Add(Me.cmdReplace.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "11"))
        m_helpTexts.Add(Me.FrameProgress.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "13"))
        m_helpTexts.Add(Me.lblFolderName.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "15"))

    End Sub

	''' <summary>
	''' Each MouseMove handler passes its own control's Name, which must match a key added in
	''' LoadHelpText.
	''' </summary>
	Private Sub lblSearchFor_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblSearchFor.MouseMove
        HandleMouseMove(Me.lblSearchFor.Name)
	End Sub

	Private Sub txtSearchFor_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtSearchFor.MouseMove
        HandleMouseMove(Me.txtSearchFor.Name)
	End Sub

	Private Sub chkCaseSensitive_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkCaseSensitive.MouseMove
        HandleMouseMove(Me.chkCaseSensitive.Name)
	End Sub

	Private Sub lblReplaceWith_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblReplaceWith.MouseMove
        HandleMouseMove(Me.lblReplaceWith.Name)
	End Sub

	Private Sub txtReplaceWith_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtReplaceWith.MouseMove
        HandleMouseMove(Me.txtReplaceWith.Name)
	End Sub

	Private Sub lblLookIn_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblLookIn.MouseMove
        HandleMouseMove(Me.lblLookIn.Name)
	End Sub

	Private Sub cmdChooseFields_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdChooseFields.MouseMove
        HandleMouseMove(Me.cmdChooseFields.Name)
	End Sub

	Private Sub lstFolderList_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstFolderList.MouseMove
        HandleMouseMove(Me.lstFolderList.Name)
	End Sub

	Private Sub cmdChooseFolder_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdChooseFolder.MouseMove
        HandleMouseMove(Me.cmdChooseFolder.Name)
	End Sub

	Private Sub cmdChooseMultiFolder_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdChooseMultiFolder.MouseMove
        HandleMouseMove(Me.cmdChooseMultiFolder.Name)
	End Sub

	Private Sub cmdReplace_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdReplace.MouseMove
        HandleMouseMove(Me.cmdReplace.Name)

	End Sub

	''' <summary>
	''' The handler name differs in case from the control FrameProgress; the Handles clause binds
	''' it, not the name.
	''' </summary>
	Private Sub frameProgress_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles FrameProgress.MouseMove

        HandleMouseMove(Me.FrameProgress.Name)

    End Sub

	Private Sub lblFolderName_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblFolderName.MouseMove
        HandleMouseMove(Me.lblFolderName.Name)
	End Sub

    ''' <summary>
    ''' Reads every look-in flag from the settings store, one key per field, with 0 as the default
    ''' so an unset field is not searched. The key names mostly drop the m_lookIn prefix, but the
    ''' three country flags use keys ending in AddressCountry. CInt fails on a non-numeric stored
    ''' value, and the error reaches Replace's handler before any folder is opened.
    ''' </summary>
    Private Sub LoadLookInFields()

        m_lookInAccountName = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "AccountName", "0"))
        m_lookInAssistantsPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "AssistantsPhone", "0"))
        m_lookInBusinessStreetAddress = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessStreetAddress", "0"))
        m_lookInBusinessCity = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessCity", "0"))
        m_lookInBusinessState = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessState", "0"))
        m_lookInBusinessZip = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessZip", "0"))
        m_lookInBusinessCountry = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessAddressCountry", "0"))
        m_lookInBody = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Body", "0"))
        m_lookInBusinessPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessPhone", "0"))
        m_lookInBusinessPhone2 = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessPhone2", "0"))
        m_lookInBusinessFax = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessFax", "0"))
        m_lookInBusinessHomePage = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "BusinessHomePage", "0"))
        m_lookInCallbackPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "CallbackPhone", "0"))
        m_lookInCarPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "CarPhone", "0"))
        m_lookInCompanyMainPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "CompanyMainPhone", "0"))
        m_lookInCompanyName = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "CompanyName", "0"))
        m_lookInDepartment = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Department", "0"))
        m_lookInEmailAddress = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "EmailAddress", "0"))
        m_lookInEmail2Address = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Email2Address", "0"))
        m_lookInEmail3Address = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Email3Address", "0"))
        m_lookInEmailDisplayAs = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "EmailDisplayAs", "0"))
        m_lookInEmail2DisplayAs = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Email2DisplayAs", "0"))
        m_lookInEmail3DisplayAs = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Email3DisplayAs", "0"))
        m_lookInFileAs = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FileAs", "0"))
        m_lookInFirstName = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "FirstName", "0"))
        m_lookInHomeStreetAddress = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeStreetAddress", "0"))
        m_lookInHomeCity = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeCity", "0"))
        m_lookInHomeState = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeState", "0"))
        m_lookInHomeZip = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeZip", "0"))
        m_lookInHomeCountry = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeAddressCountry", "0"))
        m_lookInHomePhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomePhone", "0"))
        m_lookInHomePhone2 = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomePhone2", "0"))
        m_lookInHomeFax = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "HomeFax", "0"))
        m_lookInJobTitle = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "JobTitle", "0"))
        m_lookInLastName = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "LastName", "0"))
        m_lookInMiddleName = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "MiddleName", "0"))
        m_lookInMobilePhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "MobilePhone", "0"))
        m_lookInOfficeLocation = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "OfficeLocation", "0"))
        m_lookInOtherStreetAddress = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherStreetAddress", "0"))
        m_lookInOtherCity = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherCity", "0"))
        m_lookInOtherState = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherState", "0"))
        m_lookInOtherZip = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherZip", "0"))
        m_lookInOtherCountry = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherAddressCountry", "0"))
        m_lookInOtherPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherPhone", "0"))
        m_lookInOtherFax = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "OtherFax", "0"))
        m_lookInPager = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Pager", "0"))
        m_lookInPrimaryPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "PrimaryPhone", "0"))
        m_lookInRadioPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "RadioPhone", "0"))
        m_lookInSubject = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Subject", "0"))
        m_lookInTitle = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "Title", "0"))
        m_lookInTTYPhone = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TTYPhone", "0"))
        m_lookInWebPageAddress = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "WebPageAddress", "0"))
        ' The only non-numeric look-in setting. SearchAndReplaceContacts compares it as text, and
        ' m_lookInPhoneNone is its default.
        m_lookInSpecialInstructions = GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "SpecialInstructions", m_lookInPhoneNone)

        ' The appointment and task keys carry an Appointment or Task prefix, so they do not
        ' collide with the contact keys Subject and Body.
        m_lookInAppointmentSubject = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentSubject", "0"))
        m_lookInAppointmentLocation = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentLocation", "0"))
        m_lookInAppointmentStart = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentStart", "0"))
        m_lookInAppointmentEnd = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentEnd", "0"))
        m_lookInAppointmentBody = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "AppointmentBody", "0"))
        m_lookInTaskActualWork = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskActualWork", "0"))
        m_lookInTaskBody = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskBody", "0"))
        m_lookInTaskBillingInformation = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskBillingInformation", "0"))
        m_lookInTaskCompanies = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskCompanies", "0"))
        m_lookInTaskDateCompleted = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskDateCompleted", "0"))
        m_lookInTaskDueDate = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskDueDate", "0"))
        m_lookInTaskMileage = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskMileage", "0"))
        m_lookInTaskStartDate = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskStartDate", "0"))
        m_lookInTaskSubject = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskSubject", "0"))
        m_lookInTaskTotalWork = CInt(GetSetting(CYSUtil.YSUtil_GetAppTitle(), "GlobalSearchReplace", "TaskTotalWork", "0"))

    End Sub

	''' <summary>
	''' Opens ElnetoSoftwareUndo.xml in the folder returned by YSUtil_GetAppDataFolder(False). The
	''' two are joined without a separator, so the returned path must end with one. It then writes
	''' the text in item, which is set to an empty string, as one line. A restart of True overwrites
	''' the file and starts it with an XML declaration; otherwise the line is appended.
	''' </summary>
	Private Sub UndoSaveMessage(ByRef fieldName As String, ByRef value As String, Optional ByRef restart As Boolean = False)

        On Error GoTo ErrHandler

        Dim item As String
        Dim sw As StreamWriter
        Dim fileSpec As String

        item = ""

        fileSpec = "ElnetoSoftwareUndo.xml"
        fileSpec = CYSUtil.YSUtil_GetAppDataFolder(False) & fileSpec

        If restart Then
            sw = New StreamWriter(fileSpec, False)
            sw.WriteLine("<?xml version=""1.0""?>")
        Else
            sw = New StreamWriter(fileSpec, True)
        End If

        sw.WriteLine(item)
        sw.Flush()

        Exit Sub

ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, , _
                              "GlobalSearchReplace.UndoSaveMessage")

        Err.Clear()

    End Sub

	''' <summary>
	''' Records the old value of a field before the caller overwrites it. It writes the store id,
	''' folder id, item id, field name and value as five separate forced log messages through
	''' ForceWriteToLog. It returns False on every path, and the callers ignore the result.
	''' </summary>
	Private Function UndoSave(ByRef folderStoreId As String, ByRef folderEntryId As String, ByVal itemEntryId As String, ByRef fieldName As String, ByRef fieldValue As String) As Boolean

        On Error GoTo ErrHandler

        Dim lineNumber As Integer

        UndoSave = False

        Call ForceWriteToLog("UndoSave", "FolderStoreId: " & folderStoreId)
        Call ForceWriteToLog("UndoSave", "FolderEntryId: " & folderEntryId)
        Call ForceWriteToLog("UndoSave", "ItemEntryId: " & itemEntryId)
        Call ForceWriteToLog("UndoSave", "FieldName: " & fieldName)
        Call ForceWriteToLog("UndoSave", "FieldValue: " & fieldValue)

        Exit Function

ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred at line " & CStr(lineNumber) & ".  Reason: " & Err.Description, , "GlobalSearchReplace.UndoSave")

    End Function

	''' <summary>
	''' Returns findIn with every match of pattern replaced by replace, or findIn unchanged when
	''' findIn is empty, the pattern is empty, nothing matches or a step fails. The IsMatch test
	''' always ignores case, while the replace honours caseSensitive. Example: with caseSensitive 1,
	''' pattern abc and text ABC, IsMatch succeeds but the case-sensitive Replace finds nothing, so
	''' the text comes back unchanged and the caller sees no change.
	''' </summary>
	Private Function ReplaceRegularExpressionMatch(ByRef findIn As String, ByRef pattern As String, ByRef replace As String, ByVal caseSensitive As Integer) As String

        On Error GoTo ErrHandler

        Dim patternMatcher As Regex

        ' Setting the result first means every early exit, including the error path, returns the
        ' input unchanged.
        ReplaceRegularExpressionMatch = findIn

        If Not findIn = "" Then
            If Not pattern = "" Then
                ' The Regex is built afresh on every call, so an invalid pattern throws here and
                ' shows the handler's two message boxes once for each selected field of every
                ' item.
                patternMatcher = New Regex(pattern, RegexOptions.IgnoreCase)
                If patternMatcher.IsMatch(findIn) Then
                    If caseSensitive = 0 Then
                        ' The static Regex.Replace treats replace as a substitution string, so $0
                        ' or $1 in the replacement insert matched text. Example: pattern (\d+)
                        ' with replacement [$1] turns 42 into [42].
                        ReplaceRegularExpressionMatch = Regex.Replace(findIn, pattern, replace, RegexOptions.IgnoreCase)
                    Else
                        ReplaceRegularExpressionMatch = Regex.Replace(findIn, pattern, replace)
                    End If
                End If
                patternMatcher = Nothing
            Else
                ' Replace refuses an empty search text before it gets here; an empty pattern would
                ' show this message box once for every selected field of every item.
                CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: No pattern specified.", MsgBoxResult.Ok, _
                                      "GlobalSearchReplace.FindRegularExpressionMatch")
            End If
        End If

        Exit Function

ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, _
                              "GlobalSearchReplace.FindRegularExpressionMatch")
        Err.Clear()
        CYSUtil.YSUtil_MsgBox("Continuing...", MsgBoxResult.Ok, "GlobalSearchReplace.FindRegularExpressionMatch")

    End Function

	''' <summary>
	''' Runs the replacement over each contact property whose look-in flag is nonzero, in a fixed
	''' order, and returns True if any property changed. Each block reads the property into a string
	''' and computes the new text. Only when the two differ does it log the old value through
	''' UndoSave and assign the new one.
	''' </summary>
	Private Function SearchAndReplaceContacts(ByRef folderStoreId As String, ByRef folderEntryId As String, ByRef olContactItem As Object, ByRef rawSearchFor As String, ByRef rawReplaceWith As String, ByRef caseSensitive As Integer) As Boolean

        On Error GoTo ErrHandler

        Dim expressionBefore As String
        Dim expressionAfter As String
        Dim lineNumber As Integer

        SearchAndReplaceContacts = False
        ' If this first read through the late-bound wrapper fails, the handler returns False and
        ' no field has been changed.
        WriteToLog("SearchAndReplaceContacts", "Checking contact: " & olContactItem.Subject)
        Dim searchFor As String
        Dim replaceWith As String

        ' Working copies, so that the area-code rewriting below does not alter the caller's
        ' strings; those are passed ByRef and reused for every later item.
        searchFor = rawSearchFor
        replaceWith = rawReplaceWith

        ' In area-code mode the search is forced to match a parenthesised code. Example: search
        ' 555 becomes \(555\) and replacement 777 becomes (777), so (555) 123 turns into (777) 123
        ' while a bare 555 elsewhere is untouched. A search that already holds ( has its
        ' parentheses escaped instead, so (555) also becomes \(555\).
        If m_lookInSpecialInstructions = m_lookInPhoneAreaCodes Then
            If searchFor.Contains("(") Then
                searchFor = searchFor.Replace("(", "\(")
                searchFor = searchFor.Replace(")", "\)")
            Else
                searchFor = "\(" & searchFor & "\)"
            End If
            ' A replacement that already holds ( is used as given; parentheses are literal
            ' characters in a .NET replacement string.
            If Not replaceWith.Contains("(") Then
                replaceWith = "(" & replaceWith & ")"
            End If
        End If

        ' The step numbers are not contiguous: an error message naming 166, for example, points at
        ' the Department block.
        lineNumber = 20
        If m_lookInAccountName <> 0 Then
            expressionBefore = olContactItem.Account
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                ' UndoSave runs before the assignment, so the logged value is the one being
                ' replaced; the item itself is saved later, by the caller.
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Account", expressionBefore)
                olContactItem.Account = expressionAfter
                ' Once True the result never goes back to False, so it reports whether any
                ' selected field changed.
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 30
        If m_lookInAssistantsPhone <> 0 Then
            expressionBefore = olContactItem.AssistantTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "AssistantTelephoneNumber", expressionBefore)
                olContactItem.AssistantTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 40
        If m_lookInBusinessStreetAddress <> 0 Then
            expressionBefore = olContactItem.BusinessAddressStreet
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "BusinessAddressStreet", expressionBefore)
                olContactItem.BusinessAddressStreet = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 50
        If m_lookInBusinessCity <> 0 Then
            expressionBefore = olContactItem.BusinessAddressCity
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "BusinessAddressCity", expressionBefore)
                olContactItem.BusinessAddressCity = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 60
        If m_lookInBusinessState <> 0 Then
            expressionBefore = olContactItem.BusinessAddressState
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "BusinessAddressState", expressionBefore)
                olContactItem.BusinessAddressState = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 70
        If m_lookInBusinessZip <> 0 Then
            expressionBefore = olContactItem.BusinessAddressPostalCode
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "BusinessAddressPostalCode", expressionBefore)
                olContactItem.BusinessAddressPostalCode = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 80
        If m_lookInBody <> 0 Then
            ' Body is the whole notes text, so a broad pattern may replace many places in it at
            ' once; all of them count as one change.
            expressionBefore = olContactItem.Body
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Body", expressionBefore)
                olContactItem.Body = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 90
        If m_lookInBusinessPhone <> 0 Then
            expressionBefore = olContactItem.BusinessTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "BusinessTelephoneNumber", expressionBefore)
                olContactItem.BusinessTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 100
        If m_lookInBusinessPhone2 <> 0 Then
            expressionBefore = olContactItem.Business2TelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Business2TelephoneNumber", expressionBefore)
                olContactItem.Business2TelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 110
        If m_lookInBusinessFax <> 0 Then
            expressionBefore = olContactItem.BusinessFaxNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "BusinessFaxNumber", expressionBefore)
                olContactItem.BusinessFaxNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 120
        If m_lookInBusinessHomePage <> 0 Then
            expressionBefore = olContactItem.BusinessHomePage
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "BusinessHomePage", expressionBefore)
                olContactItem.BusinessHomePage = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 130
        If m_lookInCallbackPhone <> 0 Then
            expressionBefore = olContactItem.CallbackTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "CallbackTelephoneNumber", expressionBefore)
                olContactItem.CallbackTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 140
        If m_lookInCarPhone <> 0 Then
            expressionBefore = olContactItem.CarTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "CarTelephoneNumber", expressionBefore)
                olContactItem.CarTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 150
        If m_lookInCompanyMainPhone <> 0 Then
            expressionBefore = olContactItem.CompanyMainTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "CompanyMainTelephoneNumber", expressionBefore)
                olContactItem.CompanyMainTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 160
        If m_lookInCompanyName <> 0 Then
            expressionBefore = olContactItem.CompanyName
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "CompanyName", expressionBefore)
                olContactItem.CompanyName = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 166
        If m_lookInDepartment <> 0 Then
            expressionBefore = olContactItem.Department
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Department", expressionBefore)
                olContactItem.Department = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 170
        If m_lookInEmailAddress <> 0 Then

            ' Only this block sets a second step number, so a failure reading Email1Address
            ' reports 171 rather than 170.
            lineNumber = 171
            expressionBefore = olContactItem.Email1Address
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Email1Address", expressionBefore)
                olContactItem.Email1Address = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 180
        If m_lookInEmail2Address <> 0 Then
            expressionBefore = olContactItem.Email2Address
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Email2Address", expressionBefore)
                olContactItem.Email2Address = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 190
        If m_lookInEmail3Address <> 0 Then
            expressionBefore = olContactItem.Email3Address
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Email3Address", expressionBefore)
                olContactItem.Email3Address = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 200
        If m_lookInEmailDisplayAs <> 0 Then
            ' The three DisplayAs flags map to the Email1DisplayName, Email2DisplayName and
            ' Email3DisplayName properties.
            expressionBefore = olContactItem.Email1DisplayName
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Email1DisplayName", expressionBefore)
                olContactItem.Email1DisplayName = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 210
        If m_lookInEmail2DisplayAs <> 0 Then
            expressionBefore = olContactItem.Email2DisplayName
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Email2DisplayName", expressionBefore)
                olContactItem.Email2DisplayName = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 220
        If m_lookInEmail3DisplayAs <> 0 Then
            expressionBefore = olContactItem.Email3DisplayName
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Email3DisplayName", expressionBefore)
                olContactItem.Email3DisplayName = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 225
        If m_lookInFileAs <> 0 Then
            expressionBefore = olContactItem.FileAs
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "FileAs", expressionBefore)
                olContactItem.FileAs = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 227
        If m_lookInFirstName <> 0 Then
            expressionBefore = olContactItem.FirstName
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "FirstName", expressionBefore)
                olContactItem.FirstName = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 230
        If m_lookInHomeStreetAddress <> 0 Then
            expressionBefore = olContactItem.HomeAddressStreet
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "HomeAddressStreet", expressionBefore)
                olContactItem.HomeAddressStreet = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 240
        If m_lookInHomeCity <> 0 Then
            expressionBefore = olContactItem.HomeAddressCity
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "HomeAddressCity", expressionBefore)
                olContactItem.HomeAddressCity = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 250
        If m_lookInHomeState <> 0 Then
            expressionBefore = olContactItem.HomeAddressState
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "HomeAddressState", expressionBefore)
                olContactItem.HomeAddressState = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 260
        If m_lookInHomeZip <> 0 Then
            expressionBefore = olContactItem.HomeAddressPostalCode
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "HomeAddressPostalCode", expressionBefore)
                olContactItem.HomeAddressPostalCode = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 270
        If m_lookInHomePhone <> 0 Then
            expressionBefore = olContactItem.HomeTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "HomeTelephoneNumber", expressionBefore)
                olContactItem.HomeTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 280
        If m_lookInHomePhone2 <> 0 Then
            expressionBefore = olContactItem.Home2TelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Home2TelephoneNumber", expressionBefore)
                olContactItem.Home2TelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 290
        If m_lookInHomeFax <> 0 Then
            expressionBefore = olContactItem.HomeFaxNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "HomeFaxNumber", expressionBefore)
                olContactItem.HomeFaxNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 293
        If m_lookInJobTitle <> 0 Then
            expressionBefore = olContactItem.JobTitle
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "JobTitle", expressionBefore)
                olContactItem.JobTitle = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 294
        If m_lookInLastName <> 0 Then
            expressionBefore = olContactItem.LastName
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "LastName", expressionBefore)
                olContactItem.LastName = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 295
        If m_lookInMiddleName <> 0 Then
            expressionBefore = olContactItem.MiddleName
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "MiddleName", expressionBefore)
                olContactItem.MiddleName = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 300
        If m_lookInMobilePhone <> 0 Then
            expressionBefore = olContactItem.MobileTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "MobileTelephoneNumber", expressionBefore)
                olContactItem.MobileTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 310
        If m_lookInOfficeLocation <> 0 Then
            expressionBefore = olContactItem.OfficeLocation
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "OfficeLocation", expressionBefore)
                olContactItem.OfficeLocation = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 320
        If m_lookInOtherStreetAddress <> 0 Then
            expressionBefore = olContactItem.OtherAddressStreet
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "OtherAddressStreet", expressionBefore)
                olContactItem.OtherAddressStreet = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 330
        If m_lookInOtherCity <> 0 Then
            expressionBefore = olContactItem.OtherAddressCity
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "OtherAddressCity", expressionBefore)
                olContactItem.OtherAddressCity = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 340
        If m_lookInOtherState <> 0 Then
            expressionBefore = olContactItem.OtherAddressState
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "OtherAddressState", expressionBefore)
                olContactItem.OtherAddressState = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 350
        If m_lookInOtherZip <> 0 Then
            expressionBefore = olContactItem.OtherAddressPostalCode
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "OtherAddressPostalCode", expressionBefore)
                olContactItem.OtherAddressPostalCode = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 360
        If m_lookInOtherPhone <> 0 Then
            expressionBefore = olContactItem.OtherTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "OtherTelephoneNumber", expressionBefore)
                olContactItem.OtherTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 380
        If m_lookInOtherFax <> 0 Then
            expressionBefore = olContactItem.OtherFaxNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "OtherFaxNumber", expressionBefore)
                olContactItem.OtherFaxNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 390
        If m_lookInPager <> 0 Then
            expressionBefore = olContactItem.PagerNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "PagerNumber", expressionBefore)
                olContactItem.PagerNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 400
        If m_lookInPrimaryPhone <> 0 Then
            expressionBefore = olContactItem.PrimaryTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "PrimaryTelephoneNumber", expressionBefore)
                olContactItem.PrimaryTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 410
        If m_lookInRadioPhone <> 0 Then
            expressionBefore = olContactItem.RadioTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "RadioTelephoneNumber", expressionBefore)
                olContactItem.RadioTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 414
        If m_lookInSubject <> 0 Then
            expressionBefore = olContactItem.Subject
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Subject", expressionBefore)
                olContactItem.Subject = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 416
        If m_lookInTitle <> 0 Then
            expressionBefore = olContactItem.Title
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "Title", expressionBefore)
                olContactItem.Title = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 420
        If m_lookInTTYPhone <> 0 Then
            expressionBefore = olContactItem.TTYTDDTelephoneNumber
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "TTYTDDTelephoneNumber", expressionBefore)
                olContactItem.TTYTDDTelephoneNumber = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        lineNumber = 430
        If m_lookInWebPageAddress <> 0 Then
            ' The flag and the undo label say WebPageAddress, but the property read and written is
            ' WebPage.
            expressionBefore = olContactItem.WebPage
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "WebPageAddress", expressionBefore)
                olContactItem.WebPage = expressionAfter
                SearchAndReplaceContacts = True
            End If
        End If

        ' The three country blocks come last, and each writes an extra log line with the fixed
        ' text Checked before recording the undo value.
        lineNumber = 440
        If m_lookInBusinessCountry <> 0 Then
            expressionBefore = olContactItem.BusinessAddressCountry

            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                WriteToLog("expressionAfter <> inField", "Checked")
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "BusinessAddressCountry", expressionBefore)
                olContactItem.BusinessAddressCountry = expressionAfter
                SearchAndReplaceContacts = True
            End If

        End If

        lineNumber = 450
        If m_lookInHomeCountry <> 0 Then
            expressionBefore = olContactItem.HomeAddressCountry

            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                WriteToLog("expressionAfter <> inField", "Checked")
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "HomeAddressCountry", expressionBefore)
                olContactItem.HomeAddressCountry = expressionAfter
                SearchAndReplaceContacts = True
            End If

        End If

        lineNumber = 460
        If m_lookInOtherCountry <> 0 Then
            expressionBefore = olContactItem.OtherAddressCountry

            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                WriteToLog("expressionAfter <> inField", "Checked")
                UndoSave(folderStoreId, folderEntryId, olContactItem.EntryID, "OtherAddressCountry", expressionBefore)
                olContactItem.OtherAddressCountry = expressionAfter
                SearchAndReplaceContacts = True
                ' Leaves right after the last block, with the same result as falling through to
                ' the Exit Function below.
                Exit Function
            End If

        End If

        Exit Function

' The message shows the step reached, and the function returns whatever result it held. A contact
' that changed fields before the failing block is therefore still saved by cmdReplace.
ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred at line " & CStr(lineNumber) & ".  Reason: " & Err.Description, , "GlobalSearchReplace.SearchAndReplaceContacts")
        Exit Function

    End Function

	''' <summary>
	''' Appointment version of the same per-field pattern, over Subject, Location, Start, End and
	''' Body, using the caller's search and replacement as given, with no area-code handling.
	''' </summary>
	Private Function SearchAndReplaceAppointments(ByRef folderStoreId As String, ByRef folderEntryId As String, ByRef olAppointmentItem As Object, ByRef searchFor As String, ByRef replaceWith As String, ByRef caseSensitive As Integer) As Boolean

        On Error GoTo ErrHandler

        Dim expressionBefore As String
        Dim expressionAfter As String
        Dim lineNumber As Integer

        SearchAndReplaceAppointments = False
        WriteToLog("SearchAndReplaceAppointments", "Checking Appointment: " & olAppointmentItem.Subject)

        lineNumber = 500
        If m_lookInAppointmentSubject <> 0 Then
            expressionBefore = olAppointmentItem.Subject
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olAppointmentItem.EntryID, "Subject", expressionBefore)
                olAppointmentItem.Subject = expressionAfter
                SearchAndReplaceAppointments = True
            End If
        End If

        lineNumber = 510
        If m_lookInAppointmentLocation <> 0 Then
            expressionBefore = olAppointmentItem.Location
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olAppointmentItem.EntryID, "Location", expressionBefore)
                olAppointmentItem.Location = expressionAfter
                SearchAndReplaceAppointments = True
            End If
        End If

        lineNumber = 520
        If m_lookInAppointmentStart <> 0 Then
            ' Start is a date, so it is turned into its text form for the current culture before
            ' matching, and the assignment back converts the new text to a date. Text that does
            ' not parse as a date raises an error that ends the routine at the handler. Example:
            ' if the start's text contains 10:00 and the replacement for 10:00 is 11:00, the start
            ' moves one hour later.
            expressionBefore = olAppointmentItem.Start
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olAppointmentItem.EntryID, "Start", expressionBefore)
                olAppointmentItem.Start = expressionAfter
                SearchAndReplaceAppointments = True
            End If
        End If

        lineNumber = 530
        If m_lookInAppointmentEnd <> 0 Then
            ' End goes through the same date-to-text-and-back conversion as Start.
            expressionBefore = olAppointmentItem.End
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olAppointmentItem.EntryID, "End", expressionBefore)
                olAppointmentItem.End = expressionAfter
                SearchAndReplaceAppointments = True
            End If
        End If

        lineNumber = 540
        If m_lookInAppointmentBody <> 0 Then
            expressionBefore = olAppointmentItem.Body
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olAppointmentItem.EntryID, "Body", expressionBefore)
                olAppointmentItem.Body = expressionAfter
                SearchAndReplaceAppointments = True
            End If
        End If

        Exit Function

' As in the contact routine, a failure ends the routine with the result reached so far, and the
' caller saves the item if that result is True.
ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred at line " & CStr(lineNumber) & ".  Reason: " & Err.Description, , "GlobalSearchReplace.SearchAndReplaceAppointments")
        Exit Function

    End Function

	''' <summary>
	''' Task version of the pattern over ten task properties; its numeric and date fields go through
	''' the same text conversion as the appointment dates.
	''' </summary>
	Private Function SearchAndReplaceTasks(ByRef folderStoreId As String, ByRef folderEntryId As String, ByRef olTaskItem As Object, ByRef searchFor As String, ByRef replaceWith As String, ByRef caseSensitive As Integer) As Boolean

        On Error GoTo ErrHandler

        Dim expressionBefore As String
        Dim expressionAfter As String
        Dim lineNumber As Integer

        SearchAndReplaceTasks = False

        WriteToLog("SearchAndReplaceTasks", "Checking Task: " & olTaskItem.Subject)

        lineNumber = 600
        If m_lookInTaskActualWork <> 0 Then
            ' ActualWork is numeric on an Outlook task, so the pattern sees its digits as text,
            ' and a replacement that is not a number fails on assignment and ends the routine at
            ' the handler. Example: ActualWork 60 with search 60 and replacement 90 stores 90.
            expressionBefore = olTaskItem.ActualWork
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "ActualWork", expressionBefore)
                olTaskItem.ActualWork = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 610
        If m_lookInTaskBody <> 0 Then
            expressionBefore = olTaskItem.Body
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "Body", expressionBefore)
                olTaskItem.Body = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 620
        If m_lookInTaskBillingInformation <> 0 Then
            expressionBefore = olTaskItem.BillingInformation
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "BillingInformation", expressionBefore)
                olTaskItem.BillingInformation = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 630
        If m_lookInTaskCompanies <> 0 Then
            expressionBefore = olTaskItem.Companies
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "Companies", expressionBefore)
                olTaskItem.Companies = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 640
        If m_lookInTaskDateCompleted <> 0 Then
            ' DateCompleted here, and DueDate and StartDate below, follow the same text-and-back
            ' conversion as the appointment dates.
            expressionBefore = olTaskItem.DateCompleted
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "DateCompleted", expressionBefore)
                olTaskItem.DateCompleted = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 650
        If m_lookInTaskDueDate <> 0 Then
            expressionBefore = olTaskItem.DueDate
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "DueDate", expressionBefore)
                olTaskItem.DueDate = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 660
        If m_lookInTaskMileage <> 0 Then
            expressionBefore = olTaskItem.Mileage
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "Mileage", expressionBefore)
                olTaskItem.Mileage = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 670
        If m_lookInTaskStartDate <> 0 Then
            expressionBefore = olTaskItem.StartDate
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "StartDate", expressionBefore)
                olTaskItem.StartDate = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 675
        If m_lookInTaskSubject <> 0 Then
            expressionBefore = olTaskItem.Subject
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "Subject", expressionBefore)
                olTaskItem.Subject = expressionAfter
                SearchAndReplaceTasks = True
            End If
        End If

        lineNumber = 680
        If m_lookInTaskTotalWork <> 0 Then
            ' TotalWork is numeric like ActualWork and comes last, so its Exit Function does not
            ' change the result.
            expressionBefore = olTaskItem.TotalWork
            expressionAfter = ReplaceRegularExpressionMatch(expressionBefore, searchFor, replaceWith, caseSensitive)
            If expressionAfter <> expressionBefore Then
                UndoSave(folderStoreId, folderEntryId, olTaskItem.EntryID, "TotalWork", expressionBefore)
                olTaskItem.TotalWork = expressionAfter
                SearchAndReplaceTasks = True
                Exit Function
            End If
        End If

        Exit Function

ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred at line " & CStr(lineNumber) & ".  Reason: " & Err.Description, , "GlobalSearchReplace.SearchAndReplaceTasks")
        Exit Function

    End Function

	''' <summary>
	''' Writes one non-forced message under the source GlobalSearchReplace, using a new CLog for
	''' each message. It differs from ForceWriteToLog only in passing False rather than True as the
	''' last argument of CLog.SaveMessage.
	''' </summary>
	Public Sub WriteToLog(ByRef functionName As String, ByRef message As String)

        Dim log As CLog

        log = New CLog
        log.SaveMessage("GlobalSearchReplace", functionName, message, False)
        log = Nothing

    End Sub

	''' <summary>
	''' Used by UndoSave for the old field values; it passes True as the last argument of
	''' CLog.SaveMessage.
	''' </summary>
	Private Sub ForceWriteToLog(ByRef functionName As String, ByRef message As String)

        Dim log As CLog

        log = New CLog
        log.SaveMessage("GlobalSearchReplace", functionName, message, True)
        log = Nothing

    End Sub

End Class
