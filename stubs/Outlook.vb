' Stand-in for Outlook, a host program that cannot be had here. Its folders and items live in one
' plain XML file, named by the environment variable OUTLOOK_STORE (see stubs/SampleStore.xml).
Imports System.Globalization
Imports System.Reflection

Namespace Global.Microsoft.Office.Interop.Outlook
    Public Enum OlDefaultFolders
        olFolderContacts = 10
    End Enum

    Public Class Application
        Friend ReadOnly StorePath As String = Environment.GetEnvironmentVariable("OUTLOOK_STORE")
        Friend ReadOnly Store As XDocument = XDocument.Load(StorePath)

        ''' <summary>
        ''' The type argument is ignored here; in Outlook, "MAPI" is the only namespace type
        ''' supported.
        ''' </summary>
        Public Function GetNamespace(ByVal type As String) As [NameSpace]
            Return New [NameSpace](Me)
        End Function
    End Class

    Public Class [NameSpace]
        Private ReadOnly m_application As Application

        Friend Sub New(ByVal application As Application)
            m_application = application
        End Sub

        ''' <summary>The top folder of each store.</summary>
        Public ReadOnly Property Folders As Folders
            Get
                Return New Folders(m_application, m_application.Store.Root.Elements("folder"))
            End Get
        End Property

        ''' <summary>The folder that the store file marks with default="contacts".</summary>
        Public Function GetDefaultFolder(ByVal folderType As OlDefaultFolders) As MAPIFolder
            ' folderType is ignored: this stub always returns the folder marked default="contacts"
            ' and throws when none is, whereas Outlook returns the default folder of the type
            ' asked for.
            Return New MAPIFolder(m_application, m_application.Store.Descendants("folder").First(Function(f) f.@default = "contacts"))
        End Function

        ''' <summary>Nothing when no folder has that entry id in that store.</summary>
        Public Function GetFolderFromID(ByVal entryId As String, ByVal storeId As String) As MAPIFolder
            ' A folder that is not found gives Nothing here, whereas Outlook raises an error for
            ' an entry id it cannot resolve.
            Return Folders.SelectMany(Function(top) top.AllFolders()).FirstOrDefault(Function(f) f.EntryID = entryId AndAlso f.StoreID = storeId)
        End Function
    End Class

    Public Class Folders
        Inherits List(Of MAPIFolder)

        Friend Sub New(ByVal application As Application, ByVal elements As IEnumerable(Of XElement))
            MyBase.New(elements.Select(Function(e) New MAPIFolder(application, e)))
        End Sub
    End Class

    Public Class MAPIFolder
        Private ReadOnly m_application As Application
        Private ReadOnly m_element As XElement

        Friend Sub New(ByVal application As Application, ByVal element As XElement)
            m_application = application
            m_element = element
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return m_element.@name
            End Get
        End Property

        Public ReadOnly Property EntryID As String
            Get
                Return m_element.@id
            End Get
        End Property

        ''' <summary>The store attribute of the top folder above this one.</summary>
        Public ReadOnly Property StoreID As String
            Get
                Return m_element.AncestorsAndSelf("folder").Last().@store
            End Get
        End Property

        Public ReadOnly Property Folders As Folders
            Get
                Return New Folders(m_application, m_element.Elements("folder"))
            End Get
        End Property

        Public ReadOnly Property Items As Items
            Get
                Return New Items(m_element.Elements().Where(Function(e) e.Name <> "folder").Select(Function(e) OutlookItem.Load(m_application, e)).ToList())
            End Get
        End Property

        Friend Function AllFolders() As IEnumerable(Of MAPIFolder)
            Return {Me}.Concat(Folders.SelectMany(Function(f) f.AllFolders()))
        End Function
    End Class

    ''' <summary>1-based, as in Outlook.</summary>
    Public Class Items
        Private ReadOnly m_items As List(Of OutlookItem)

        Friend Sub New(ByVal items As List(Of OutlookItem))
            m_items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_items.Count
            End Get
        End Property

        ''' <summary>
        ''' Only a 1-based number is accepted here, while Outlook's Items.Item also takes the value
        ''' of the items' default property as its index.
        ''' </summary>
        Public Function Item(ByVal index As Integer) As Object
            Return m_items(index - 1)
        End Function
    End Class

    ''' <summary>
    ''' An item element of the store file: its element name gives the type, its id attribute the
    ''' EntryID, and each other attribute the field of that name.
    ''' </summary>
    Public MustInherit Class OutlookItem
        Private m_application As Application
        Private m_element As XElement

        Public ReadOnly Property EntryID As String
            Get
                Return m_element.@id
            End Get
        End Property

        Friend Shared Function Load(ByVal application As Application, ByVal element As XElement) As OutlookItem
            Dim item As OutlookItem = Activator.CreateInstance(Type.GetType(GetType(OutlookItem).Namespace & "." & element.Name.LocalName))
            item.m_application = application
            item.m_element = element
            For Each field In item.Fields()
                If element.Attribute(field.Name) IsNot Nothing Then
                    field.SetValue(item, Convert.ChangeType(element.Attribute(field.Name).Value, field.PropertyType, CultureInfo.InvariantCulture))
                End If
            Next
            Return item
        End Function

        ''' <summary>Writes the fields back to the item's element, and the store file to disk.</summary>
        Public Sub Save()
            Dim blank As OutlookItem = Activator.CreateInstance(Me.GetType())
            For Each field In Fields()
                Dim text As String = Format(field.GetValue(Me))
                m_element.SetAttributeValue(field.Name, If(text = Format(field.GetValue(blank)), Nothing, text))
            Next
            m_application.Store.Save(m_application.StorePath)
        End Sub

        Private Function Fields() As IEnumerable(Of PropertyInfo)
            Return Me.GetType().GetProperties().Where(Function(p) p.CanWrite)
        End Function

        Private Shared Function Format(ByVal value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString("s")
            Return Convert.ToString(value, CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class ContactItem
        Inherits OutlookItem

        Public Property Account As String
        Public Property AssistantTelephoneNumber As String
        Public Property Body As String
        Public Property Business2TelephoneNumber As String
        Public Property BusinessAddressCity As String
        Public Property BusinessAddressCountry As String
        Public Property BusinessAddressPostalCode As String
        Public Property BusinessAddressState As String
        Public Property BusinessAddressStreet As String
        Public Property BusinessFaxNumber As String
        Public Property BusinessHomePage As String
        Public Property BusinessTelephoneNumber As String
        Public Property CallbackTelephoneNumber As String
        Public Property CarTelephoneNumber As String
        Public Property CompanyMainTelephoneNumber As String
        Public Property CompanyName As String
        Public Property Department As String
        Public Property Email1Address As String
        Public Property Email1DisplayName As String
        Public Property Email2Address As String
        Public Property Email2DisplayName As String
        Public Property Email3Address As String
        Public Property Email3DisplayName As String
        Public Property FileAs As String
        Public Property FirstName As String
        Public Property Home2TelephoneNumber As String
        Public Property HomeAddressCity As String
        Public Property HomeAddressCountry As String
        Public Property HomeAddressPostalCode As String
        Public Property HomeAddressState As String
        Public Property HomeAddressStreet As String
        Public Property HomeFaxNumber As String
        Public Property HomeTelephoneNumber As String
        Public Property JobTitle As String
        Public Property LastName As String
        Public Property MiddleName As String
        Public Property MobileTelephoneNumber As String
        Public Property OfficeLocation As String
        Public Property OtherAddressCity As String
        Public Property OtherAddressCountry As String
        Public Property OtherAddressPostalCode As String
        Public Property OtherAddressState As String
        Public Property OtherAddressStreet As String
        Public Property OtherFaxNumber As String
        Public Property OtherTelephoneNumber As String
        Public Property PagerNumber As String
        Public Property PrimaryTelephoneNumber As String
        Public Property RadioTelephoneNumber As String
        Public Property Subject As String
        Public Property Title As String
        Public Property TTYTDDTelephoneNumber As String
        Public Property WebPage As String

        ''' <summary>The name fields, then the company name, each part that is set.</summary>
        Public ReadOnly Property FullNameAndCompany As String
            Get
                Return String.Join(" ", {FirstName, MiddleName, LastName, CompanyName}.Where(Function(s) s <> ""))
            End Get
        End Property
    End Class

    Public Class AppointmentItem
        Inherits OutlookItem

        Public Property Body As String
        Public Property [End] As Date
        Public Property Location As String
        Public Property Start As Date
        Public Property Subject As String
    End Class

    Public Class TaskItem
        Inherits OutlookItem

        Public Property ActualWork As Integer
        Public Property BillingInformation As String
        Public Property Body As String
        Public Property Companies As String
        ''' <summary>
        ''' A date attribute that is missing leaves the property at Date's default value here, while
        ''' Outlook gives an unset task date its own far-future marker value.
        ''' </summary>
        Public Property DateCompleted As Date
        Public Property DueDate As Date
        Public Property Mileage As String
        Public Property StartDate As Date
        Public Property Subject As String
        Public Property TotalWork As Integer
    End Class
End Namespace
