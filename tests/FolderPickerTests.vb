''' <summary>
''' The rules of the folder picker, opened from the panel.
''' </summary>
Public Class FolderPickerTests
    Inherits PanelTest

    <Fact>
    Public Sub CancelOrNothingTicked_KeepTheListAsItWas()
        SaveFolders("Contacts|CONTACTS1|STORE1")
        Open()

        Answer(Sub() Click(Form, "cmdChooseMultiFolder"),
               Sub(picker)
                   Dim folders As TreeNodeCollection = Find(Of TreeView)(picker, "tvwFolders").Nodes(0).Nodes
                   ' The saved Contacts folder opens ticked and Work opens unticked; Work is then
                   ' ticked, but the picker is cancelled.
                   Assert.Equal({True, False}, {folders(0).Checked, folders(1).Checked})
                   folders(1).Checked = True
                   picker.DialogResult = DialogResult.Cancel
               End Sub)
        Answer(Sub() Click(Form, "cmdChooseMultiFolder"),
               Sub(picker)
                   ' Unticking the one saved folder and pressing OK chooses nothing, which must
                   ' leave the list and the dirty flag untouched, as a cancel does.
                   Find(Of TreeView)(picker, "tvwFolders").Nodes(0).Nodes(0).Checked = False
                   picker.DialogResult = DialogResult.OK
               End Sub)

        Assert.Equal({"Contacts"}, Find(Of ListBox)("lstFolderList").Items.Cast(Of String)())
        Assert.False(PropApi.Dirty)
        Assert.Equal(2, Dialogs.Count)
    End Sub
End Class
