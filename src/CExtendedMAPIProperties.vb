Namespace Global.ElnetoShared

    Public Class CExtendedMAPIProperties

        ''' <summary>
        ''' A modal dialog listing every folder of the Outlook session, with helpText above the list.
        ''' With multiSelect each folder has a check box, and the folders already in folders start
        ''' ticked; without it one folder is selected. On OK with a choice, folders holds exactly the
        ''' chosen folders, keyed EntryId &amp; ":" &amp; StoreId, and the answer is True. Cancel, or
        ''' nothing chosen, answers False and leaves folders as it was.
        ''' </summary>
        Public Function PickOutlookFolders(ByVal application As Microsoft.Office.Interop.Outlook.Application, ByVal multiSelect As Boolean, _
                                           ByRef folders As Dictionary(Of String, CFolder), ByVal helpText As String, ByVal title As String) As Boolean

            Dim picker As New Form With {.Text = If(title = "", "Choose Outlook Folders", title), .Size = New Size(360, 420), _
                                         .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
            Dim tree As New TreeView With {.Name = "tvwFolders", .CheckBoxes = multiSelect, .HideSelection = False, .Dock = DockStyle.Fill}
            Dim buttons As New FlowLayoutPanel With {.FlowDirection = FlowDirection.RightToLeft, .Height = 34, .Dock = DockStyle.Bottom}
            Dim cmdOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
            Dim cmdCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            Dim nodes As New List(Of TreeNode)
            Dim chosen As New Dictionary(Of String, CFolder)
            Dim selected As TreeNode = Nothing

            buttons.Controls.AddRange({cmdCancel, cmdOK})
            picker.Controls.AddRange({tree, New Label With {.Text = helpText, .Height = 40, .Dock = DockStyle.Top}, buttons})
            picker.AcceptButton = cmdOK
            picker.CancelButton = cmdCancel
            AddHandler tree.AfterSelect, Sub(sender, e) selected = e.Node

            AddFolders(tree.Nodes, application.GetNamespace("MAPI").Folders, folders, nodes)
            tree.ExpandAll()

            If picker.ShowDialog() <> DialogResult.OK Then
                Return False
            End If

            For Each node As TreeNode In nodes
                If If(multiSelect, node.Checked, node Is selected) Then
                    chosen.Add(node.Name, node.Tag)
                End If
            Next
            If chosen.Count = 0 Then
                Return False
            End If

            folders = chosen
            Return True

        End Function

        Private Sub AddFolders(ByVal treeNodes As TreeNodeCollection, ByVal outlookFolders As Microsoft.Office.Interop.Outlook.Folders, _
                               ByVal folders As Dictionary(Of String, CFolder), ByVal nodes As List(Of TreeNode))

            For Each outlookFolder As Microsoft.Office.Interop.Outlook.MAPIFolder In outlookFolders
                Dim folder As New CFolder With {.Name = outlookFolder.Name, .EntryId = outlookFolder.EntryID, .StoreId = outlookFolder.StoreID}
                Dim node As TreeNode = treeNodes.Add(folder.EntryId & ":" & folder.StoreId, folder.Name)

                node.Tag = folder
                node.Checked = folders IsNot Nothing AndAlso folders.ContainsKey(node.Name)
                nodes.Add(node)
                AddFolders(node.Nodes, outlookFolder.Folders, folders, nodes)
            Next

        End Sub

    End Class

End Namespace
