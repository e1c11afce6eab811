''' <summary>
''' One test for each job of the panel, as its host drives it.
''' </summary>
Public Class PanelTests
    Inherits PanelTest

    ''' <summary>
    ''' A folder saved without an entry id is left out of the list, and loading the settings must
    ''' not mark the panel dirty.
    ''' </summary>
    <Fact>
    Public Sub Open_ShowsSavedSettings()
        Save("SearchFor", "Acme")
        Save("ReplaceWith", "Zenith")
        Save("CaseSensitive", "1")
        SaveFolders("Contacts|CONTACTS1|STORE1", "NoEntryId||STORE1", "Work|WORK1|STORE1")

        Open()

        Assert.Equal("Acme", Find(Of TextBox)("txtSearchFor").Text)
        Assert.Equal("Zenith", Find(Of TextBox)("txtReplaceWith").Text)
        Assert.True(Find(Of CheckBox)("chkCaseSensitive").Checked)
        Assert.Equal({"Contacts", "Work"}, Find(Of ListBox)("lstFolderList").Items.Cast(Of String)())
        Assert.False(PropApi.Dirty)
    End Sub

    <Fact>
    Public Sub EditAndApply_SavesAndLoadValuesReloads()
        SaveFolders("Contacts|CONTACTS1|STORE1")
        Open()

        ' Each edit must mark the panel dirty and report a status change, and Apply must be
        ' enabled.
        Find(Of TextBox)("txtSearchFor").Text = "Acme"
        Find(Of TextBox)("txtReplaceWith").Text = "Zenith"
        Find(Of CheckBox)("chkCaseSensitive").Checked = True
        Assert.True(PropApi.Dirty)
        Assert.True(StatusChanges > 0)
        Assert.True(Form.Apply.Enabled)

        Form.Apply.PerformClick()

        Assert.False(PropApi.Dirty)
        ' Apply stores the ticked check box as "1", and the one chosen folder as slot 0 with a
        ' count of 1.
        Assert.Equal({"Acme", "Zenith", "1", "1", "Contacts", "CONTACTS1", "STORE1"},
                     {Setting("SearchFor"), Setting("ReplaceWith"), Setting("CaseSensitive"), Setting("FolderCount"),
                      Setting("FolderName0"), Setting("FolderEntryId0"), Setting("FolderStoreId0")})

        Find(Of TextBox)("txtSearchFor").Text = "changed"
        ' LoadValues rereads the saved settings, discarding the unsaved edit.
        PropApi.LoadValues()
        Assert.Equal("Acme", Find(Of TextBox)("txtSearchFor").Text)
    End Sub

    <Fact>
    Public Sub ChooseFields_OpensWithSavedChoices_OkSavesAndCancelDoesNot()
        ' Saved values must win over the defaults, while keys that were never saved, such as
        ' FirstName, keep their defaults.
        Save("CompanyName", "0")
        Save("FileAs", "0")
        Save("AppointmentSubject", "1")
        Save("SpecialInstructions", "Only look in city/area codes")
        Open()

        Answer(Sub() Click(Form, "cmdChooseFields"),
               Sub(dialog)
                   Assert.False(Find(Of CheckBox)(dialog, "chkCompanyName").Checked)
                   Assert.False(Find(Of CheckBox)(dialog, "chkFileAs").Checked)
                   Assert.True(Find(Of CheckBox)(dialog, "chkFirstName").Checked)
                   Assert.True(Find(Of CheckBox)(dialog, "chkAppointmentSubject").Checked)
                   Assert.Equal("Only look in city/area codes", Find(Of ComboBox)(dialog, "cboSpecialInstructions").Text)
                   Find(Of CheckBox)(dialog, "chkFileAs").Checked = True
                   Click(dialog, "cmdOK")
               End Sub)

        Assert.Equal("1", Setting("FileAs"))
        Assert.Equal("0", Setting("CompanyName"))
        Assert.Equal("Only look in city/area codes", Setting("SpecialInstructions"))
        ' After OK the section holds 68 entries, so the dialog writes its choices as a whole, not
        ' only the one that changed; OK also marks the panel dirty.
        Assert.Equal(68, GetAllSettings(AppTitle, Section).GetLength(0))
        Assert.True(PropApi.Dirty)

        Answer(Sub() Click(Form, "cmdChooseFields"),
               Sub(dialog)
                   ' Clearing every contact field and then cancelling must leave FirstName, saved
                   ' as "1" by the earlier OK, unchanged.
                   Click(dialog, "cmdContactClearAllFields")
                   Click(dialog, "cmdCancel")
                   Assert.Equal(DialogResult.Cancel, dialog.DialogResult)
               End Sub)

        Assert.Equal("1", Setting("FirstName"))
        Assert.Equal(2, Dialogs.Count)
    End Sub

    <Fact>
    Public Sub ChooseFolders_FillTheListAndMarkDirty()
        Open()

        Answer(Sub() Click(Form, "cmdChooseMultiFolder"),
               Sub(picker)
                   ' The root node is the Personal Folders top folder, so its children are
                   ' Contacts and Work.
                   For Each node As TreeNode In Find(Of TreeView)(picker, "tvwFolders").Nodes(0).Nodes
                       node.Checked = True
                   Next
                   picker.DialogResult = DialogResult.OK
               End Sub)

        Assert.Equal({"Contacts", "Work"}, Find(Of ListBox)("lstFolderList").Items.Cast(Of String)())
        Assert.True(PropApi.Dirty)
        Form.Apply.PerformClick()
        Assert.Equal("2", Setting("FolderCount"))

        Answer(Sub() Click(Form, "cmdChooseFolder"),
               Sub(picker)
                   Dim tree As TreeView = Find(Of TreeView)(picker, "tvwFolders")
                   ' cmdChooseFolder opens the picker for a single folder: it has no check boxes,
                   ' and the selected node is the choice.
                   Assert.False(tree.CheckBoxes)
                   tree.SelectedNode = tree.Nodes(0).Nodes(1)
                   picker.DialogResult = DialogResult.OK
               End Sub)

        ' The single choice replaces the whole list rather than adding to it.
        Assert.Equal({"Work"}, Find(Of ListBox)("lstFolderList").Items.Cast(Of String)())
        Assert.True(PropApi.Dirty)
        Form.Apply.PerformClick()
        Assert.Equal({"1", "Work", "WORK1", "STORE1"}, {Setting("FolderCount"), Setting("FolderName0"), Setting("FolderEntryId0"), Setting("FolderStoreId0")})
    End Sub

    <Fact>
    Public Sub Replace_ChangesChosenFieldsInEverySavedFolderAndLogsOldValues()
        ' CaseSensitive is never saved, so the lower-case search must match both "Acme" and
        ' "ACME", and only the matched text is replaced.
        Save("SearchFor", "acme")
        Save("ReplaceWith", "Zenith")
        Save("CompanyName", "1")
        Save("AppointmentSubject", "1")
        Save("TaskSubject", "1")
        SaveFolders("Contacts|CONTACTS1|STORE1", "Work|WORK1|STORE1")
        Open()

        ' The confirmation that the panel shows is answered Yes.
        Answer(Sub() Click(Form, "cmdReplace"), AddressOf Yes)

        Assert.Equal({"Zenith Widgets", "Zenith Tools", "Zenith review", "Call Zenith"},
                     {StoreField("C1", "CompanyName"), StoreField("C2", "CompanyName"), StoreField("A1", "Subject"), StoreField("T1", "Subject")})
        ' FirstName holds no match and must stay as it was.
        Assert.Equal("Ann", StoreField("C1", "FirstName"))
        Assert.Equal("Updated 4 items in 2 folders", Find(Of Label)("lblFolderName").Text)
        ' Each log line loses its text up to the first space, and the undo record must list the
        ' store, folder, item, field and old value in that order.
        Dim undo As String = String.Join(vbLf, IO.File.ReadAllLines(LogPath).Select(Function(l) l.Substring(l.IndexOf(" "c) + 1)))
        Assert.Contains("UndoSave: FolderStoreId: STORE1" & vbLf & "UndoSave: FolderEntryId: CONTACTS1" & vbLf &
                        "UndoSave: ItemEntryId: C1" & vbLf & "UndoSave: FieldName: CompanyName" & vbLf & "UndoSave: FieldValue: Acme Widgets", undo)
    End Sub

    <Fact>
    Public Sub HotHelp_SentOnceAPerControlUntilReset()
        Open()
        HotHelps.Clear()

        ' Moving over the same control twice sends its help once, and another control sends its
        ' own; after ResetHelpText, the same control sends its help again.
        MoveOver("txtSearchFor")
        MoveOver("txtSearchFor")
        MoveOver("FrameProgress")
        PropApi.SendPropMessage("ResetHelpText", "")
        MoveOver("FrameProgress")

        Dim lang As New Dictionary(Of String, String)
        ElnetoShared.CYSUtil.YSUtil_LoadLanguageStrings(lang, "GlobalSearchReplace")
        ' String 1 is the help for txtSearchFor and string 13 is the help for FrameProgress, in
        ' the panel's language strings.
        Assert.Equal({lang("1"), lang("13"), lang("13")}, HotHelps)
        ' The host form shows the last text that was sent.
        Assert.Equal(lang("13"), Form.HotHelp.Text)
    End Sub

    <Fact>
    Public Sub Enabled_DisablesAndEnablesTheControls()
        Open()

        ' Enabled, when set through the module interface, must reach the panel's buttons and text
        ' boxes alike.
        PropApi.Enabled = False
        Assert.False(Find(Of Button)("cmdReplace").Enabled)
        Assert.False(Find(Of TextBox)("txtSearchFor").Enabled)

        PropApi.Enabled = True
        Assert.True(Find(Of Button)("cmdReplace").Enabled)
        Assert.True(Find(Of TextBox)("txtSearchFor").Enabled)
    End Sub
End Class
