' Provides read-only data objects over customer rows and quick-link rows: the two item classes
' expose each stored value as a string by passing a property name to the inherited Getter, and the
' collection class loads and holds quick-link items. The collection's InitializeClass maps its
' list and item interfaces to concrete types, and InitializeSchema then describes the view, its
' columns and key positions; InitializeSchema reads _ListInterface, so it relies on
' InitializeClass having run first. The names set in that schema must match the names the
' quick-link item passes to Getter. A caller loads quick links through Fill with a user id and a
' customer id, then reads items by index. All three classes are marked serializable and forward a
' serialization constructor to their base class.
#Region " MyDataAccess Imports "

#End Region 'MyDataAccess Imports

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.Contracts
Imports CALNENIX.Enumerations
Imports CALNENIX.Exception
Imports CALNENIX.API.Generated.ClientExtensions
Imports System.Data.SqlClient

Namespace UserDefinedInfo
#Region " MyDataAccess Class "

    ''' <summary>
    ''' Read-only view of one customer's details; it defines no setters, so values only arrive
    ''' through the base class, either from the DataRow handed to the constructor or from
    ''' deserialization.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewShptCustomerinfo
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewShptCustomerinfo

        Public Sub New()
            'No DataRow is defined, create a temporal table
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            'Called by the Collection to create the object with no data
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            'Called by the Collection to create the object and fill its data
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            'Called by parent object for Add New
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor; the formatter calls it when rebuilding the object, and the
        ''' base class restores its state from info, so this class keeps no fields of its own to
        ''' restore.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.new(info, context)
        End Sub

        ''' <summary>
        ''' Each property looks its value up by a string key through Getter, so renaming a property
        ''' does not rename its key; the key must still match the name under which the base class
        ''' holds the value, and the compiler cannot check it. CType turns the returned Object into
        ''' a String, and a Nothing value comes back as Nothing.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerId() As String Implements IUserDefinedObnoraViewShptCustomerinfo.CustomerId
            Get
                Return CType(Getter("CustomerId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property OrganizationName() As String Implements IUserDefinedObnoraViewShptCustomerinfo.OrganizationName
            Get
                Return CType(Getter("OrganizationName"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property SiteCollection() As String Implements IUserDefinedObnoraViewShptCustomerinfo.SiteCollection
            Get
                Return CType(Getter("SiteCollection"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property SiteUrl() As String Implements IUserDefinedObnoraViewShptCustomerinfo.SiteUrl
            Get
                Return CType(Getter("SiteUrl"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property UltimateParentCustomerId() As String Implements IUserDefinedObnoraViewShptCustomerinfo.UltimateParentCustomerId
            Get
                Return CType(Getter("UltimateParentCustomerId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property UltimateParentOrganizationName() As String Implements IUserDefinedObnoraViewShptCustomerinfo.UltimateParentOrganizationName
            Get
                Return CType(Getter("UltimateParentOrganizationName"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property UpSiteCollection() As String Implements IUserDefinedObnoraViewShptCustomerinfo.UpSiteCollection
            Get
                Return CType(Getter("UpSiteCollection"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property UpSiteUrl() As String Implements IUserDefinedObnoraViewShptCustomerinfo.UpSiteUrl
            Get
                Return CType(Getter("UpSiteUrl"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property ParentCustomerId() As String Implements IUserDefinedObnoraViewShptCustomerinfo.ParentCustomerId
            Get
                Return CType(Getter("ParentCustomerId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property ParentOrganizationName() As String Implements IUserDefinedObnoraViewShptCustomerinfo.ParentOrganizationName
            Get
                Return CType(Getter("ParentOrganizationName"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property ParentSiteCollection() As String Implements IUserDefinedObnoraViewShptCustomerinfo.ParentSiteCollection
            Get
                Return CType(Getter("ParentSiteCollection"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property ParentUrl() As String Implements IUserDefinedObnoraViewShptCustomerinfo.ParentUrl
            Get
                Return CType(Getter("ParentUrl"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property MemberStatus() As String Implements IUserDefinedObnoraViewShptCustomerinfo.MemberStatus
            Get
                Return CType(Getter("MemberStatus"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property MainContact() As String Implements IUserDefinedObnoraViewShptCustomerinfo.MainContact
            Get
                Return CType(Getter("MainContact"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property MainContactPhone() As String Implements IUserDefinedObnoraViewShptCustomerinfo.MainContactPhone
            Get
                Return CType(Getter("MainContactPhone"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property MainContactEmail() As String Implements IUserDefinedObnoraViewShptCustomerinfo.MainContactEmail
            Get
                Return CType(Getter("MainContactEmail"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property StaffAssignedCustomerId() As String Implements IUserDefinedObnoraViewShptCustomerinfo.StaffAssignedCustomerId
            Get
                Return CType(Getter("StaffAssignedCustomerId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property StaffAssigned() As String Implements IUserDefinedObnoraViewShptCustomerinfo.StaffAssigned
            Get
                Return CType(Getter("StaffAssigned"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property StaffAssignedEmail() As String Implements IUserDefinedObnoraViewShptCustomerinfo.StaffAssignedEmail
            Get
                Return CType(Getter("StaffAssignedEmail"), String)
            End Get
        End Property

        ''' <summary>
        ''' Returned as a string like every other property here, so a caller that needs a date has
        ''' to convert the text itself.
        ''' </summary>
        Public Overridable ReadOnly Property AnniversaryDate() As String Implements IUserDefinedObnoraViewShptCustomerinfo.AnniversaryDate
            Get
                Return CType(Getter("AnniversaryDate"), String)
            End Get
        End Property

        ''' <summary>
        ''' Also a string; a caller doing arithmetic on the amount has to parse it first.
        ''' </summary>
        Public Overridable ReadOnly Property DuesAmount() As String Implements IUserDefinedObnoraViewShptCustomerinfo.DuesAmount
            Get
                Return CType(Getter("DuesAmount"), String)
            End Get
        End Property

        ''' <summary>
        ''' Also a string, so it must be converted before hours can be summed or compared.
        ''' </summary>
        Public Overridable ReadOnly Property TimeslipHoursLastYear() As String Implements IUserDefinedObnoraViewShptCustomerinfo.TimeslipHoursLastYear
            Get
                Return CType(Getter("TimeslipHoursLastYear"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property CityState() As String Implements IUserDefinedObnoraViewShptCustomerinfo.CityState
            Get
                Return CType(Getter("CityState"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property PhysicalGoogleLink() As String Implements IUserDefinedObnoraViewShptCustomerinfo.PhysicalGoogleLink
            Get
                Return CType(Getter("PhysicalGoogleLink"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property MailGoogleLink() As String Implements IUserDefinedObnoraViewShptCustomerinfo.MailGoogleLink
            Get
                Return CType(Getter("MailGoogleLink"), String)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Collection of quick-link rows, each pairing a staff user with a customer, read from the
    ''' USR_OBNORA_VW_SHPT_GetQuickLinks view.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewShptGetquicklinkes
        Inherits BusinessObjectCollection
        Implements IUserDefinedObnoraViewShptGetquicklinkes

        ''' <summary>
        ''' Collections built this way hold no filter values until Fill is called.
        ''' </summary>
        Public Sub New()
            'No DataRow is defined, create a temporal table
            MyBase.New()
        End Sub

        ''' <summary>
        ''' OrgId and OrgUnitId go straight to the base collection; this class does not keep them.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            'This command is used to create an empty collection to fill with the Add method
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.new(info, context)
        End Sub

        ''' <summary>
        ''' Sets the collection name only when the caller gave none, so a name passed to the Name
        ''' and ParentObject constructor is kept. The list and item interfaces are then resolved to
        ''' their concrete types through the application's type map, and the item type must
        ''' implement the item interface or the casts in Item and CreateNew fail.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            If Name.Length = 0 Then Name = "UserDefinedObnoraViewShptGetquicklinkes"
            CALNENIXNamespace = 33
            _ListInterface = GetType(IUserDefinedObnoraViewShptGetquicklinkes)
            _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedObnoraViewShptGetquicklinks)
            _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
        End Sub

        ''' <summary>
        ''' Returns Nothing for an index outside the list instead of throwing, so callers must check
        ''' the result. With three items, indexes 0 to 2 return items, while 3 or -1 return Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptGetquicklinks Implements IUserDefinedObnoraViewShptGetquicklinkes.Item
            Get
                If nIndex >= 0 And nIndex < MyBase.Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewShptGetquicklinks)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Filter.Reset clears criteria left by any earlier Fill, so two calls with different ids
        ''' do not narrow each other. The two values fill the schema's two required key columns, and
        ''' the parameterless base Fill then loads the rows that match the filter.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal MilerelUserId As String, ByVal CustomerId As String) Implements IUserDefinedObnoraViewShptGetquicklinkes.Fill
            Filter.Reset()
            Filter.Add("MilerelUserId", MilerelUserId)
            Filter.Add("CustomerId", CustomerId)
            Me.Fill()
        End Sub

        ''' <summary>
        ''' The returned index assumes the base Add appends at the end: with two items already held,
        ''' Count becomes 3 after the add and 2 is returned.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedObnoraViewShptGetquicklinks) As Integer Implements IUserDefinedObnoraViewShptGetquicklinkes.Add

            MyBase.Add(CType(Item, IBusinessObject))
            Return Count - 1

        End Function

        ''' <summary>
        ''' CreateNew builds the item, Add appends it and returns its index, and the indexer reads
        ''' it back, so the caller gets the same item that now sits in the collection.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedObnoraViewShptGetquicklinks Implements IUserDefinedObnoraViewShptGetquicklinkes.AddNew
            Return Me(Add(CreateNew))
        End Function

        ''' <summary>
        ''' CType throws InvalidCastException if the base returns an object that does not implement
        ''' the item interface.
        ''' </summary>
        Public Function CreateNew() As IUserDefinedObnoraViewShptGetquicklinks Implements IUserDefinedObnoraViewShptGetquicklinkes.CreateNew
            Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewShptGetquicklinks)
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedObnoraViewShptGetquicklinks) Implements IUserDefinedObnoraViewShptGetquicklinkes.Remove
            'Invokes the base class to remove an object from this collection
            MyBase.Remove(CType(Item, IBusinessObject))
        End Sub

        ''' <summary>
        ''' Describes the view columns; every property name set here must match a name read through
        ''' Getter in UserDefinedObnoraViewShptGetquicklinks.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            ' Schema.Name comes from _ListInterface, which InitializeClass sets; if it were still
            ' Nothing, reading FullName would throw.
            Dim Schema As ISchema = New Schema
            Schema.Name = _ListInterface.FullName
            Schema.ItemCaption = "USR_OBNORA_VW_SHPT_GetQuickLinks"
            Schema.TableName = "USR_OBNORA_VW_SHPT_GetQuickLinks"
            ' The source is a view and every column below is declared with read-only access, which
            ' matches item properties that have getters only.
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View

            ' Non-zero KeyPosition marks a key column; MilerelUserId is key 1, while the
            ' descriptive columns below use 0. At most 20 characters, non-Unicode.
            Dim MyMilerelUserId As New StringValuePropertyInfo
            With MyMilerelUserId
                .Name = "MilerelUserId"
                .ColumnName = "MILEREL_USER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Milerel User Id"
                .Description = "Milerel User Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 20
            End With
            Schema.Add(MyMilerelUserId)

            ' The only optional columns are NetworkUserId and StaffName; the rest are marked
            ' required.
            Dim MyNetworkUserId As New StringValuePropertyInfo
            With MyNetworkUserId
                .Name = "NetworkUserId"
                .ColumnName = "NETWORK_USER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Network User Id"
                .Description = "Network User Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 8000
            End With
            Schema.Add(MyNetworkUserId)

            Dim MyStaffName As New StringValuePropertyInfo
            With MyStaffName
                .Name = "StaffName"
                .ColumnName = "STAFF_NAME"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Staff Name"
                .Description = "Staff Name"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 80
            End With
            Schema.Add(MyStaffName)

            ' CustomerId allows at most 12 characters, and Fill filters on it together with
            ' MilerelUserId.
            Dim MyCustomerId As New StringValuePropertyInfo
            With MyCustomerId
                .Name = "CustomerId"
                .ColumnName = "CUSTOMER_ID"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Customer Id"
                .Description = "Customer Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' Second key column; together with MilerelUserId it identifies a quick link.
                .KeyPosition = 4
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 12
            End With
            Schema.Add(MyCustomerId)

            ' Required even though it is not part of the key.
            Dim MyCustomerName As New StringValuePropertyInfo
            With MyCustomerName
                .Name = "CustomerName"
                .ColumnName = "CUSTOMER_NAME"
                .Type = GetType(System.String)
                .PropertyType = PropertyTypeEnum.Normal
                .Caption = "Customer Name"
                .Description = "Customer Name"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 8000
            End With
            Schema.Add(MyCustomerName)

            ' The schema is registered only after all five properties are added, so columns added
            ' after this line would not belong to it.
            Schemas.Add(Schema)

        End Sub

        ''' <summary>
        ''' Gives data-binding code the item's properties without needing an item instance. It
        ''' resolves the item interface to its concrete type and looks for a public static
        ''' PropertyDescriptors method, including inherited ones because of FlattenHierarchy.
        ''' </summary>
        Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection

            Dim type As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewShptGetquicklinks))
            Dim method As System.Reflection.MethodInfo = type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

            If method Is Nothing Then
                ' When no such method exists, the descriptors come from ordinary reflection over
                ' the concrete item type.
                Return TypeDescriptor.GetProperties(type)
            End If

            ' Invoked with no target and no arguments because the method found is static and takes
            ' no parameters.
            Return DirectCast(method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)

        End Function


    End Class

    ''' <summary>
    ''' One quick-link row; its properties read the columns described in
    ''' UserDefinedObnoraViewShptGetquicklinkes.InitializeSchema.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedObnoraViewShptGetquicklinks
        Inherits BusinessObject
        Implements IUserDefinedObnoraViewShptGetquicklinks

        ''' <summary>
        ''' Quick-link items are normally created by the collection through the Container
        ''' constructors below, which attach the item to that collection.
        ''' </summary>
        Public Sub New()
            'No DataRow is defined, create a temporal table
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            'Called by the Collection to create the object with no data
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            'Called by the Collection to create the object and fill its data
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            'Called by parent object for Add New
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.new(info, context)
        End Sub

        ''' <summary>
        ''' Each key passed to Getter here matches a Name set in the collection's InitializeSchema;
        ''' changing one without the other breaks the link between property and column.
        ''' </summary>
        Public Overridable ReadOnly Property MilerelUserId() As String Implements IUserDefinedObnoraViewShptGetquicklinks.MilerelUserId
            Get
                Return CType(Getter("MilerelUserId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property NetworkUserId() As String Implements IUserDefinedObnoraViewShptGetquicklinks.NetworkUserId
            Get
                Return CType(Getter("NetworkUserId"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property StaffName() As String Implements IUserDefinedObnoraViewShptGetquicklinks.StaffName
            Get
                Return CType(Getter("StaffName"), String)
            End Get
        End Property

        Public Overridable ReadOnly Property CustomerId() As String Implements IUserDefinedObnoraViewShptGetquicklinks.CustomerId
            Get
                Return CType(Getter("CustomerId"), String)
            End Get
        End Property

        ''' <summary>
        ''' CustomerName is marked required in the schema, yet it is still returned through the same
        ''' CType conversion, which gives Nothing when Getter returns Nothing.
        ''' </summary>
        Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewShptGetquicklinks.CustomerName
            Get
                Return CType(Getter("CustomerName"), String)
            End Get
        End Property

    End Class
#End Region 'MyDataAccess Class

End Namespace
