' Stand-in for the safe item wrappers that the panel creates by ProgId: each hands every member it
' is asked for on to the wrapped Outlook item, by name.
Imports System.Dynamic

Namespace Global.SSOutlook
    Public MustInherit Class SSSafeItem
        Inherits DynamicObject

        Public Property Item As Object

        Public Sub Save()
            Item.Save()
        End Sub

        Public Overrides Function TryGetMember(ByVal binder As GetMemberBinder, ByRef result As Object) As Boolean
            result = CallByName(Item, binder.Name, CallType.Get)
            Return True
        End Function

        Public Overrides Function TrySetMember(ByVal binder As SetMemberBinder, ByVal value As Object) As Boolean
            CallByName(Item, binder.Name, CallType.Let, value)
            Return True
        End Function
    End Class

    <Runtime.InteropServices.ProgId("SSOutlook.SSSafeContactItem")> Public Class SSSafeContactItem
        Inherits SSSafeItem
    End Class

    <Runtime.InteropServices.ProgId("SSOutlook.SSSafeAppointmentItem")> Public Class SSSafeAppointmentItem
        Inherits SSSafeItem
    End Class

    <Runtime.InteropServices.ProgId("SSOutlook.SSSafeTaskItem")> Public Class SSSafeTaskItem
        Inherits SSSafeItem
    End Class
End Namespace
