' Stand-in for the C1 control packages, which are not served here: each control is the Windows
' Forms control it stands on, with the members that the designer files set and the code calls.

Namespace Global.C1.Win.C1Input
    Public Enum VisualStyle
        Office2010Blue
        Office2016Black
    End Enum

    Public Class C1Button
        Inherits Button
        Implements System.ComponentModel.ISupportInitialize

        Public Property VisualStyleBaseStyle As VisualStyle

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Global.C1.Win.C1SuperTooltip
    Public Class C1SuperLabel
        Inherits Label
    End Class
End Namespace

Namespace Global.C1.Win.C1List
    Public Enum DataModeEnum
        AddItem
    End Enum

    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double
    End Class

    ''' <summary>A list box that shows the rows added with AddItem.</summary>
    Public Class C1List
        Inherits ListBox
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>
        ''' These settings are only stored in this stub and change nothing that the ListBox draws,
        ''' whereas the real C1List shows a caption, column headers and the other styling they set.
        ''' </summary>
        Public Property ColumnHeaders As Boolean
        Public Property ExtendRightColumn As Boolean
        Public Property Caption As String
        Public Property DataMode As DataModeEnum
        Public Property DeadAreaBackColor As Color
        Public ReadOnly Property Images As New List(Of Image)
        Public Property MatchEntryTimeout As Long
        Public ReadOnly Property PreviewInfo As New PreviewInfo
        Public Property RowSubDividerColor As Color
        Public Property PropBag As String

        Public Sub AddItem(ByVal item As String)
            Items.Add(item)
        End Sub

        Public Sub ClearItems()
            Items.Clear()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Global.C1.Win.C1Command
    Public Enum VisualStyle
        Office2016Black
    End Enum

    Public Enum TabStyleEnum
        Office2016
    End Enum

    Public Class C1DockingTab
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Public Property TabsSpacing As Integer
        Public Property TabStyle As TabStyleEnum
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1DockingTabPage
        Inherits TabPage
    End Class
End Namespace
