' The start: a short host program that does the host's part for the panel and no more.
Imports ElnetoInterfaceEngine

Public Module Program
    Public Sub Main()
        Application.Run(New HostForm(New Host()))
    End Sub
End Module

''' <summary>
''' What the panel calls back on, late bound.
''' </summary>
Public Class Host
    Public ReadOnly Property OutlookApplication As New Microsoft.Office.Interop.Outlook.Application
    Public ReadOnly Property Engine As IEngineAPI = New Engine(OutlookApplication)

    Public Event StatusChanged()
    Public Event HotHelpChanged(ByVal text As String, ByVal errorState As String)

    Public Sub OnStatusChange()
        RaiseEvent StatusChanged()
    End Sub

    Public Sub SetHotHelp(ByVal text As String, ByVal errorState As String)
        RaiseEvent HotHelpChanged(text, errorState)
    End Sub
End Class

''' <summary>
''' Finds the panel's folders in the Outlook session.
''' </summary>
Public Class Engine
    Implements IEngineAPI

    Private ReadOnly m_outlookApplication As Microsoft.Office.Interop.Outlook.Application

    Public Sub New(ByVal outlookApplication As Microsoft.Office.Interop.Outlook.Application)
        m_outlookApplication = outlookApplication
    End Sub

    Public Function YSGetFolder(ByVal entryId As String, ByVal storeId As String) As Microsoft.Office.Interop.Outlook.MAPIFolder Implements IEngineAPI.YSGetFolder
        Return m_outlookApplication.GetNamespace("MAPI").GetFolderFromID(entryId, storeId)
    End Function
End Class

''' <summary>
''' The panel, created by its ProgId, with an Apply button and a line of hot help.
''' </summary>
Public Class HostForm
    Inherits Form

    Public ReadOnly Panel As Control = CreateObject("UC1_NET.UC1")
    Public ReadOnly Apply As New Button With {.Text = "Apply", .Enabled = False, .Dock = DockStyle.Bottom}
    Public ReadOnly HotHelp As New Label With {.Height = 40, .Dock = DockStyle.Bottom}

    Public Sub New(ByVal host As Host)
        Dim propApi As IModulePropAPI = Panel

        Text = "Global Search And Replace"
        ClientSize = New Size(Panel.Width, Panel.Height + 64)
        CallByName(Panel, "SetHost", CallType.Method, host)
        Panel.Dock = DockStyle.Top
        Controls.AddRange({HotHelp, Apply, Panel})

        AddHandler host.StatusChanged, Sub() Apply.Enabled = propApi.Dirty
        AddHandler host.HotHelpChanged, Sub(text, errorState) HotHelp.Text = text
        AddHandler Apply.Click, Sub()
                                    propApi.Apply()
                                    Apply.Enabled = propApi.Dirty
                                End Sub
    End Sub
End Class
