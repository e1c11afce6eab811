Imports System.Reflection
Imports ElnetoInterfaceEngine
Imports ElnetoShared

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test: a clean settings section and log, a store file of its own, and the panel in the host
''' example, shown by Open. Modal dialogs are answered by the test itself.
''' </summary>
Public MustInherit Class PanelTest
    Implements IDisposable

    ''' <summary>
    ''' The settings section that GetSetting and SaveSetting use under AppTitle, and also the base
    ''' name of the log file.
    ''' </summary>
    Protected Const Section As String = "GlobalSearchReplace"
    Protected ReadOnly AppTitle As String = CYSUtil.YSUtil_GetAppTitle()
    ''' <summary>
    ''' A fresh temporary file for each test, handed to the Outlook stub through OUTLOOK_STORE.
    ''' </summary>
    Protected ReadOnly StorePath As String = IO.Path.GetTempFileName()
    Protected ReadOnly LogPath As String = CYSUtil.YSUtil_GetAppDataFolder(False) & Section & ".log"
    Protected ReadOnly Host As Host
    Protected ReadOnly Form As HostForm
    Protected ReadOnly PropApi As IModulePropAPI
    Protected StatusChanges As Integer
    Protected ReadOnly HotHelps As New List(Of String)
    ''' <summary>The title of each dialog that opened, in order.</summary>
    Protected ReadOnly Dialogs As New List(Of String)

    ''' <summary>
    ''' The store file is written and OUTLOOK_STORE is set before Host and HostForm are created,
    ''' because an Outlook Application reads that variable and loads the file as its fields are
    ''' initialized.
    ''' </summary>
    Protected Sub New()
        ' DeleteSetting raises an error for a section that does not exist, and GetAllSettings
        ' gives Nothing in that case, hence the check.
        If GetAllSettings(AppTitle, Section) IsNot Nothing Then DeleteSetting(AppTitle, Section)
        IO.File.Delete(LogPath)
        ' One store, STORE1, has a top folder over Contacts (two contacts, the default contacts
        ' folder) and Work (one appointment and one task); Work takes its store id from that top
        ' folder.
        IO.File.WriteAllText(StorePath,
            "<outlook><folder name='Personal Folders' id='ROOT1' store='STORE1'>" &
            "<folder name='Contacts' id='CONTACTS1' default='contacts'>" &
            "<ContactItem id='C1' FirstName='Ann' CompanyName='Acme Widgets' BusinessTelephoneNumber='(555) 123-4567' HomeTelephoneNumber='555 0100' />" &
            "<ContactItem id='C2' FirstName='Bob' CompanyName='ACME Tools' /></folder>" &
            "<folder name='Work' id='WORK1'>" &
            "<AppointmentItem id='A1' Subject='Acme review' Start='2027-01-15T10:00:00' End='2027-01-15T11:00:00' />" &
            "<TaskItem id='T1' Subject='Call Acme' DueDate='2027-01-20T00:00:00' TotalWork='60' /></folder></folder></outlook>")
        Environment.SetEnvironmentVariable("OUTLOOK_STORE", StorePath)
        Host = New Host()
        AddHandler Host.StatusChanged, Sub() StatusChanges += 1
        AddHandler Host.HotHelpChanged, Sub(text, errorState) HotHelps.Add(text)
        Form = New HostForm(Host)
        PropApi = Form.Panel
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        IO.File.Delete(StorePath)
    End Sub

    ''' <summary>
    ''' Shows the form and pumps the messages that showing it queued, before the test reads the
    ''' controls.
    ''' </summary>
    Protected Sub Open()
        Form.Show()
        Application.DoEvents()
    End Sub

    Protected Sub Save(ByVal key As String, ByVal value As String)
        SaveSetting(AppTitle, Section, key, value)
    End Sub

    Protected Function Setting(ByVal key As String) As String
        Return GetSetting(AppTitle, Section, key, Nothing)
    End Function

    ''' <summary>Saves the folder slots as Apply would: each folder is "name|entryId|storeId".</summary>
    Protected Sub SaveFolders(ByVal ParamArray folders() As String)
        Save("FolderCount", CStr(folders.Length))
        For index As Integer = 0 To folders.Length - 1
            Dim parts() As String = folders(index).Split("|"c)
            ' An empty name or entry id leaves that setting unsaved: "NoEntryId||STORE1" stores
            ' FolderName and FolderStoreId but no FolderEntryId. Each entry needs three parts.
            If parts(0) <> "" Then Save("FolderName" & index, parts(0))
            If parts(1) <> "" Then Save("FolderEntryId" & index, parts(1))
            Save("FolderStoreId" & index, parts(2))
        Next
    End Sub

    Protected Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        ' Searches all descendants; Single throws unless exactly one control has that name.
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    Protected Function Find(Of T As Control)(ByVal name As String) As T
        Return Find(Of T)(Form, name)
    End Function

    Protected Shared Sub Click(ByVal parent As Control, ByVal name As String)
        ' PerformClick does nothing unless the button is visible and enabled.
        Find(Of Button)(parent, name).PerformClick()
    End Sub

    ''' <summary>Raises MouseMove on the named control, as a pointer moving over it does.</summary>
    Protected Sub MoveOver(ByVal name As String)
        ' OnMouseMove is protected, so it is called through reflection, with no button held and
        ' the pointer at (1, 1).
        GetType(Control).GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(
            Find(Of Control)(name), {New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)})
    End Sub

    ''' <summary>
    ''' Runs action; each dialog that opens meanwhile is handed to the next answer, and closed with
    ''' OK once the answers run out.
    ''' </summary>
    Protected Sub Answer(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form))
        ' A modal dialog blocks action inside its own message loop, but a Windows Forms Timer
        ' still ticks on the UI thread there, so each tick looks for a new modal form and answers
        ' it.
        Dim pending As New Queue(Of Action(Of Form))(answers)
        ' Forms that are already open, such as the host form, count as answered, so only dialogs
        ' opened by action are picked up.
        Dim answered As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New Timer With {.Interval = 50}

        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso Not answered.Contains(f))
                If dialog Is Nothing Then Return
                answered.Add(dialog)
                Dialogs.Add(dialog.Text)
                If pending.Count > 0 Then
                    pending.Dequeue()(dialog)
                Else
                    ' Setting DialogResult on a modal form closes it and ends its ShowDialog call.
                    dialog.DialogResult = DialogResult.OK
                End If
            End Sub
        timer.Start()
        action()
        ' action returns only once the dialogs it showed modally have closed, and Dispose then
        ' stops the timer.
        timer.Dispose()
    End Sub

    Protected Shared Sub Yes(ByVal dialog As Form)
        dialog.DialogResult = DialogResult.Yes
    End Sub

    Protected Function StoreField(ByVal entryId As String, ByVal field As String) As String
        ' The file is reread from disk to see what Save wrote; a missing attribute gives Nothing,
        ' which the stub's Save also produces for a field left at its default.
        Return XDocument.Load(StorePath).Descendants().Single(Function(e) e.@id = entryId).Attribute(field)?.Value
    End Function
End Class
