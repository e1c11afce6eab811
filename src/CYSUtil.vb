Namespace Global.ElnetoShared

    ''' <summary>
    ''' Helpers shared by the modules: the settings name, messages, language strings, theme and the
    ''' data folder.
    ''' </summary>
    Public Class CYSUtil

        Private Shared ReadOnly ThemeBackColor As Color = Color.FromArgb(234, 241, 250)

        ''' <summary>
        ''' The running program's title, the application name of all settings.
        ''' </summary>
        Public Shared Function YSUtil_GetAppTitle() As String
            Return Application.ProductName
        End Function

        Public Shared Function YSUtil_MsgBox(ByVal prompt As String, Optional ByVal buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal title As Object = Nothing) As MsgBoxResult
            Return MsgBox(prompt, buttons, title)
        End Function

        ''' <summary>
        ''' A new dictionary filled from &lt;moduleName&gt;.lang beside this assembly, one "id=text" a line.
        ''' Without the file it stays empty.
        ''' </summary>
        Public Shared Sub YSUtil_LoadLanguageStrings(ByRef strings As Dictionary(Of String, String), ByVal moduleName As String)

            Dim fileSpec As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(CYSUtil).Assembly.Location), moduleName & ".lang")

            strings = New Dictionary(Of String, String)
            If IO.File.Exists(fileSpec) Then
                For Each line As String In IO.File.ReadAllLines(fileSpec)
                    Dim parts() As String = line.Split({"="c}, 2)
                    If parts.Length = 2 Then
                        strings(parts(0)) = parts(1)
                    End If
                Next
            End If

        End Sub

        ''' <summary>
        ''' The text for key; "" when there are no strings or the key is not among them.
        ''' </summary>
        Public Shared Function YSUtil_GetHelpForControl(ByVal strings As Dictionary(Of String, String), ByVal key As String) As String

            Dim text As String = ""

            If strings Is Nothing OrElse Not strings.TryGetValue(key, text) Then
                Return ""
            End If
            Return text

        End Function

        ''' <summary>
        ''' Gives the control, and the group boxes and tab pages in it, the theme back colour.
        ''' </summary>
        Public Shared Sub YSUtil_SetTheme(ByVal control As Control)

            control.BackColor = ThemeBackColor
            YSUtil_SetThemeInside(control)

        End Sub

        Private Shared Sub YSUtil_SetThemeInside(ByVal parent As Control)

            For Each child As Control In parent.Controls
                If TypeOf child Is GroupBox OrElse TypeOf child Is TabPage Then
                    child.BackColor = ThemeBackColor
                End If
                YSUtil_SetThemeInside(child)
            Next

        End Sub

        ''' <summary>
        ''' The user's application data folder, or all users' when commonFolder is True, plus the
        ''' program's title; created if missing, and ending with a separator.
        ''' </summary>
        Public Shared Function YSUtil_GetAppDataFolder(ByVal commonFolder As Boolean) As String

            Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(If(commonFolder, _
                Environment.SpecialFolder.CommonApplicationData, Environment.SpecialFolder.ApplicationData)), YSUtil_GetAppTitle())

            IO.Directory.CreateDirectory(folder)
            Return folder & IO.Path.DirectorySeparatorChar

        End Function

        ''' <summary>
        ''' The item's Outlook type name, such as "ContactItem", "AppointmentItem" or "TaskItem".
        ''' </summary>
        Public Shared Function OutlookTypeName(ByVal item As Object) As String
            Return TypeName(item)
        End Function

    End Class

End Namespace
