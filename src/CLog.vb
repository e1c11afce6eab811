Namespace Global.ElnetoShared

    Public Class CLog

        ''' <summary>
        ''' Appends one line to &lt;moduleName&gt;.log in the program's data folder when force is True,
        ''' or when logging is switched on (key "Logging" of the module's section, anything but "0").
        ''' </summary>
        Public Sub SaveMessage(ByVal moduleName As String, ByVal functionName As String, ByVal message As String, ByVal force As Boolean)

            If force OrElse GetSetting(CYSUtil.YSUtil_GetAppTitle(), moduleName, "Logging", "0") <> "0" Then
                IO.File.AppendAllText(CYSUtil.YSUtil_GetAppDataFolder(False) & moduleName & ".log", _
                                      Now.ToString("s") & " " & functionName & ": " & message & Environment.NewLine)
            End If

        End Sub

    End Class

End Namespace
