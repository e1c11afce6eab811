''' <summary>
''' The rules and branches that Replace rests on.
''' </summary>
Public Class ReplaceRuleTests
    Inherits PanelTest

    ''' <summary>
    ''' Saves the search text, the replacement and a "1" flag for each named field before Open, so
    ''' the form loads them; it then clicks Replace and answers Yes to the prompt it raises.
    ''' </summary>
    Private Sub Replace(ByVal searchFor As String, ByVal replaceWith As String, ByVal ParamArray fields() As String)
        Save("SearchFor", searchFor)
        Save("ReplaceWith", replaceWith)
        For Each field As String In fields
            Save(field, "1")
        Next
        Open()
        Answer(Sub() Click(Form, "cmdReplace"), AddressOf Yes)
    End Sub

    Private ReadOnly Property Label As String
        Get
            ' The tests read the result summary from this label, in the form "Updated N items in M
            ' folder(s)".
            Return Find(Of Label)("lblFolderName").Text
        End Get
    End Property

    <Fact>
    Public Sub CaseSensitive_LeavesTextThatDiffersInCase_AndOneFolderReadsFolder()
        Save("CaseSensitive", "1")
        SaveFolders("Contacts|CONTACTS1|STORE1")

        ' Only C1's "Acme" matches exactly; C2's "ACME" differs in case, and the summary uses the
        ' singular "folder".
        Replace("Acme", "Zenith", "CompanyName")

        Assert.Equal("Zenith Widgets", StoreField("C1", "CompanyName"))
        Assert.Equal("ACME Tools", StoreField("C2", "CompanyName"))
        Assert.Equal("Updated 1 items in 1 folder", Label)
    End Sub

    <Fact>
    Public Sub AreaCodeRule_ChangesOnlyTheCodeInParentheses()
        Save("SpecialInstructions", "Only look in city/area codes")
        SaveFolders("Contacts|CONTACTS1|STORE1")

        ' The special instruction limits the match to the parenthesised code, so the unbracketed
        ' 555 in the home number is left alone.
        Replace("555", "556", "BusinessPhone", "HomePhone")

        Assert.Equal("(556) 123-4567", StoreField("C1", "BusinessTelephoneNumber"))
        Assert.Equal("555 0100", StoreField("C1", "HomeTelephoneNumber"))
    End Sub

    <Fact>
    Public Sub Dates_AreReplacedInTheirTextAndStoredAsDates()
        SaveFolders("Work|WORK1|STORE1")

        Replace("2027", "2028", "AppointmentStart", "TaskDueDate")

        Assert.Equal("2028-01-15T10:00:00", StoreField("A1", "Start"))
        ' End keeps 2027 because only AppointmentStart is flagged, not the end field.
        Assert.Equal("2027-01-15T11:00:00", StoreField("A1", "End"))
        Assert.Equal("2028-01-20T00:00:00", StoreField("T1", "DueDate"))
    End Sub

    <Fact>
    Public Sub NothingMatched_NoItemIsSaved()
        ' A snapshot of the whole store file, so any write at all, even one that changes no
        ' values, fails the test.
        Dim before As String = IO.File.ReadAllText(StorePath)
        SaveFolders("Contacts|CONTACTS1|STORE1", "Work|WORK1|STORE1")

        Replace("Nowhere", "Zenith", "CompanyName", "AppointmentSubject", "TaskSubject")

        Assert.Equal(before, IO.File.ReadAllText(StorePath))
        Assert.Equal("Updated 0 items in 2 folders", Label)
    End Sub

    <Fact>
    Public Sub FolderSlots_DefaultContactsAreFound_MissingOnesSkipped()
        ' Three slots: an uninitialised default, one without an entry id, and one whose id is not
        ' found. All three are counted as folders, but only the default contacts yields items.
        SaveFolders("Default|Uninitialized|", "NoEntryId||STORE1", "Gone|GONE|STORE1")

        Replace("acme", "Zenith", "CompanyName")

        Assert.Equal("Zenith Tools", StoreField("C2", "CompanyName"))
        Assert.Equal("Updated 2 items in 3 folders", Label)
        Assert.Single(Dialogs)
    End Sub

    <Fact>
    Public Sub UnsavedEditsOrNoSearchText_RefuseReplace()
        Dim before As String = IO.File.ReadAllText(StorePath)
        Save("CompanyName", "1")
        SaveFolders("Contacts|CONTACTS1|STORE1")
        Open()
        Find(Of TextBox)("txtSearchFor").Text = "Acme"

        ' The search text was typed but not applied, so Replace refuses with one dialog, and no
        ' Yes is given.
        Answer(Sub() Click(Form, "cmdReplace"))

        Assert.Single(Dialogs)
        Find(Of TextBox)("txtSearchFor").Text = ""
        ' After applying an empty search text, Replace raises a second dialog and still writes
        ' nothing.
        Form.Apply.PerformClick()

        Answer(Sub() Click(Form, "cmdReplace"), AddressOf Yes)

        Assert.Equal(2, Dialogs.Count)
        Assert.Equal(before, IO.File.ReadAllText(StorePath))
        Assert.Equal("", Label)
    End Sub

    <Fact>
    Public Sub InvalidPattern_LeavesTheFieldAsItWas()
        SaveFolders("Contacts|CONTACTS1|STORE1")

        ' The unbalanced parenthesis makes an invalid pattern, so the field keeps its text and no
        ' item is counted.
        Replace("Acme(", "Zenith", "CompanyName")

        Assert.Equal("Acme Widgets", StoreField("C1", "CompanyName"))
        Assert.Equal("Updated 0 items in 1 folder", Label)
        Assert.Equal(5, Dialogs.Count)
    End Sub
End Class
