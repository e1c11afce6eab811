Namespace Global.ElnetoShared

    ''' <summary>
    ''' An Outlook folder as the module keeps it in its folder list and settings.
    ''' </summary>
    Public Class CFolder
        Public Property Name As String
        Public Property EntryId As String
        Public Property StoreId As String
    End Class

End Namespace
