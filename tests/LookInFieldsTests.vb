''' <summary>
''' The rules of the Look In Fields dialog, opened from the panel.
''' </summary>
Public Class LookInFieldsTests
    Inherits PanelTest

    ''' <summary>
    ''' Opens the panel and hands the Look In Fields dialog, which cmdChooseFields opens, to action,
    ''' which must close it.
    ''' </summary>
    Private Sub InDialog(ByVal action As Action(Of Form))
        Open()
        Answer(Sub() Click(Form, "cmdChooseFields"), action)
    End Sub

    ''' <summary>
    ''' Only check boxes placed directly on the page count, since Controls holds just direct
    ''' children; chkFileAs is left out, so the select and clear buttons are not tested against it.
    ''' </summary>
    Private Shared Function Boxes(ByVal dialog As Form, ByVal page As String) As IEnumerable(Of CheckBox)
        Return Find(Of Control)(dialog, page).Controls.OfType(Of CheckBox)().Where(Function(box) box.Name <> "chkFileAs")
    End Function

    ''' <summary>
    ''' The constructor has deleted the section, so this shows the first-run defaults: contact
    ''' fields ticked, appointment and task fields not, and no special instructions; OK stores a
    ''' ticked box as "1" and an unticked one as "0".
    ''' </summary>
    <Fact>
    Public Sub FirstRun_ContactFieldsTicked_OkStoresDigits()
        InDialog(Sub(dialog)
                     Assert.True(Find(Of CheckBox)(dialog, "chkAccountName").Checked)
                     Assert.True(Find(Of CheckBox)(dialog, "chkFileAs").Checked)
                     Assert.False(Find(Of CheckBox)(dialog, "chkAppointmentSubject").Checked)
                     Assert.False(Find(Of CheckBox)(dialog, "chkTaskSubject").Checked)
                     Assert.Equal("None", Find(Of ComboBox)(dialog, "cboSpecialInstructions").Text)
                     Click(dialog, "cmdOK")
                 End Sub)

        Assert.Equal({"1", "1", "0", "0", "None"},
                     {Setting("AccountName"), Setting("FileAs"), Setting("AppointmentSubject"), Setting("TaskSubject"), Setting("SpecialInstructions")})
    End Sub

    <Fact>
    Public Sub SelectAllAndClearAll_SetEveryBoxOfTheirTab()
        InDialog(Sub(dialog)
                     For Each names As String() In {({"C1DockingTabPage1", "cmdContactSelectAllFields", "cmdContactClearAllFields"}),
                                      ({"C1DockingTabPage2", "cmdAppointmentSelectAllFields", "cmdAppointmentClearAllFields"}),
                                      ({"C1DockingTabPage3", "cmdTaskSelectAllFields", "cmdTaskClearAllFields"})}
                         ' The tab is selected first because PerformClick does nothing for a
                         ' button that is not visible, and the buttons on a hidden tab page are
                         ' not visible.
                         Find(Of TabControl)(dialog, "C1DockingTab1").SelectedTab = Find(Of TabPage)(dialog, names(0))
                         Click(dialog, names(2))
                         ' Clearing before selecting tests both buttons, whatever state the boxes
                         ' started in.
                         Assert.All(Boxes(dialog, names(0)), Sub(box) Assert.False(box.Checked, box.Name))
                         Click(dialog, names(1))
                         Assert.All(Boxes(dialog, names(0)), Sub(box) Assert.True(box.Checked, box.Name))
                     Next
                     Click(dialog, "cmdCancel")
                 End Sub)
    End Sub

    <Fact>
    Public Sub PhoneZipAndEmailButtons_AddTheirBoxesAndClearNone()
        InDialog(Sub(dialog)
                     Click(dialog, "cmdContactClearAllFields")
                     Find(Of CheckBox)(dialog, "chkBody").Checked = True

                     ' Each group button must tick its own boxes and leave chkBody, which was
                     ' ticked by hand, as it is.
                     Click(dialog, "cmdContactPhoneNumbers")
                     Click(dialog, "cmdContactZipPostalCodes")
                     Click(dialog, "cmdContactEmailAddresses")

                     For Each name As String In {"chkBody", "chkBusinessPhone", "chkMobilePhone", "chkOtherFax", "chkHomeZip", "chkEmail2Address"}
                         Assert.True(Find(Of CheckBox)(dialog, name).Checked, name)
                     Next
                     ' Boxes outside the three groups must stay cleared from the clear-all step.
                     For Each name As String In {"chkCompanyName", "chkBusinessHomePage", "chkEmailDisplayAs", "chkOtherCity"}
                         Assert.False(Find(Of CheckBox)(dialog, name).Checked, name)
                     Next
                     ' Cancel closes the dialog without storing these choices.
                     Click(dialog, "cmdCancel")
                 End Sub)
    End Sub
End Class
