Namespace Global.ElnetoInterfaceEngine

    ''' <summary>
    ''' What a host calls on a module's property panel.
    ''' </summary>
    Public Interface IModulePropAPI
        ReadOnly Property Dirty() As Boolean
        WriteOnly Property Enabled() As Boolean
        Sub Apply()
        Sub LoadValues()
        Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String
    End Interface

    ''' <summary>
    ''' The host's engine, handed to the panel as the host's Engine.
    ''' </summary>
    Public Interface IEngineAPI
        ''' <summary>
        ''' The folder with these ids, or Nothing when there is none.
        ''' </summary>
        Function YSGetFolder(ByVal entryId As String, ByVal storeId As String) As Microsoft.Office.Interop.Outlook.MAPIFolder
    End Interface

End Namespace
