Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

#Region " CALNENIX Code Block [UserDefinedObnoraViewShptCheckboxStatuses] "
#Region " UserDefinedObnoraViewShptCheckboxStatuses Business Collection Class "
Namespace UserDefinedInfo
''' <summary>
''' Serializable, together with the serialization constructor, lets the collection be passed across
''' tiers.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewShptCheckboxStatuses
    Inherits BusinessObjectCollection
    Implements IUserDefinedObnoraViewShptCheckboxStatuses

#Region " Collection Constructors "

    ' You must implement at least the 4 constructors use below.

    ' The default constructor requires no parameters and is used
    ' to create a top-level, empty collection prior to populating
    ' it with a batch of values.

    Public Sub New()
    End Sub

    ' The parameterized constructor receives_the workgroup ID of the currently
    ' logged on user and an OrgUnitId. You will typically populate this
    ' collection immediately after instantiating the collection. Populating
    ' a collection with a parameterized constructor typically means
    ' that the collection will receive a workgroup filter, meaning that
    ' when filling the collection, only the definitions assigned to
    ' the currently logged on user's workgroups will be select.

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ' The weakly typed parameterized constructor. Do not worry about it for now.
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ' The serialization constructor takes care of serializing data across
    ' tiers. Do not worry about it for now.
    Public Sub New( _
        ByVal info As System.Runtime.Serialization.SerializationInfo, _
        ByVal context As System.Runtime.Serialization.StreamingContext _
        )
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Create Collection Metadata "

    ' Override this method to set the collection level metadata properties.
    ' You can set the default sorting order(s), applicable filters, as well
    ' as which namespace this class belongs to.
    Protected Overrides Sub InitializeClass()
        ' Set up the class name. This is a handy alternative to using a fake constructor
        ' and setting the name property right there. This is the proper way to set the name.
        If Name.Length = 0 Then Name = "UserDefinedObnoraViewShptCheckboxStatuses"
        ' Set this to YOUR unique namespace
        Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
        ' Designate the interface and list type. This is used by CALNENIX for
        ' reflection purposes. Use the References property to designate
        ' references to other namespaces. Do not worry about this for now.
        _ListInterface = GetType(IUserDefinedObnoraViewShptCheckboxStatuses)
        ' The concrete list and item types are looked up from their interfaces at run time. The
        ' item type must implement IUserDefinedObnoraViewShptCheckboxStatus, or the casts in the
        ' indexer and CreateNew fail.
        _ListType = App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedObnoraViewShptCheckboxStatus)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub
#End Region

#Region " Collection Object Methods "

    ' Strongly typed Item property
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptCheckboxStatus Implements IUserDefinedObnoraViewShptCheckboxStatuses.Item
        Get
            ' An index outside 0 to Count - 1 returns Nothing instead of throwing, so callers must
            ' check the result. Both comparisons are always evaluated because And does not
            ' short-circuit, but each is harmless on its own.
            If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewShptCheckboxStatus)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ' This method will fill the collection, using the initialized schema
    ' metadata, any sort orders defind in InitializeClass, as well as any
    ' applicable filters, given the Filter property and the current workgroup.
    ' CALNENIX automatically wires up the meta data, as well as the persistence capabilities inherent
    ' in the schema definitions. As such most collections require no data access coding.
    Public Overridable Overloads Sub Fill( _
        ByVal MilerelUserId As String _
        ) Implements IUserDefinedObnoraViewShptCheckboxStatuses.Fill

        ' The filter is cleared first so that conditions from an earlier Fill on this same
        ' collection do not carry over and narrow this query further.
        Filter.Reset()
        ' The filter key must match the schema property Name "MilerelUserId", not the column name
        ' MILEREL_USER_ID. Renaming the property in InitializeSchema without changing this string
        ' breaks the filter.
        Filter.Add("MilerelUserId", MilerelUserId)
        Fill()
    End Sub

    ' Overridden strongly typed Add method
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptCheckboxStatus) As Integer Implements IUserDefinedObnoraViewShptCheckboxStatuses.Add
        ' The base class (BusinessObjectCollection)'s Add method to add the item to the listing collection
        MyBase.Add(Item)
        ' Return the index o the added object
        Return (Count - 1)
    End Function

    ' Strongly typed method that creates a new list object
    Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewShptCheckboxStatus Implements IUserDefinedObnoraViewShptCheckboxStatuses.AddNew
        ' Add returns Count - 1, which is the index of the item just appended. The new item is
        ' then read back through the bounds-checked indexer.
        Return Me(Add(CreateNew()))
    End Function

    Overloads Function CreateNew() As IUserDefinedObnoraViewShptCheckboxStatus Implements IUserDefinedObnoraViewShptCheckboxStatuses.CreateNew
        ' The base creates the item from the item type resolved in InitializeClass. The cast
        ' throws if that type does not implement this interface.
        Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewShptCheckboxStatus)
    End Function

    ' Overridden strongly typed Remove method
    Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewShptCheckboxStatus) Implements IUserDefinedObnoraViewShptCheckboxStatuses.Remove
        ' The base class's method to remove the item from the listing collection
        MyBase.Remove(Item)
    End Sub
#End Region

#Region " Summary Schema Initialization Method "

    ' This strongly typed method initializes _all_ the properties and values
    ' for the ClassList summary. You can use the common code snippets
    ' CALNENIX property code snippets to generate property creation code for you. 
    '  
    ' Important: 
    ' It is recommended that you do not use a constant class name when 
    ' instantiating the schema. This practice makes it very easy to change class
    ' names, and to copy/paste code. If your class name is Quiz, then use:
    ' New Schema(Me.Name). This way, no matter what name to give you class, 
    ' you won't have to change the schema initialization code.

    Protected Overrides Sub InitializeSchema()
        ' Declare a schema object first
        Dim s As ISchema
        s = New Schema()
        ' This uses _ListInterface, so InitializeClass must have run before this method. Otherwise
        ' the schema name would come from an unset field.
        s.Name = _ListInterface.FullName
        s.ItemCaption = "USR_OBNORA_VW_SHPT_CHECKBOX_STATUS"
        ' Specify the data view name you plan to map this to. If you use Stored Procedures,
        ' this is the name of the Stored Procedure. If you use an API Custom Object, this is the
        ' custom object name
        s.TableName = "USR_OBNORA_VW_SHPT_CHECKBOX_STATUS"
        ' Is this a table, view, stored procedure, or a sql statement
        s.DatabaseObjectType = DatabaseObjectTypeEnum.View
        Dim spi1 As New StringValuePropertyInfo
        With spi1
            .Name = "MilerelUserId"
            .ColumnName = "MILEREL_USER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "Milerel User Id"
            .Description = "Milerel User Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' MilerelUserId is the only field with a nonzero KeyPosition in this schema, so here
            ' it alone identifies a row.
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.Write
            ' Lengths follow the view columns, here 20 characters. Unicode False marks the columns
            ' as non-Unicode strings.
            .MaxLength = 20
        End With
        s.Add(spi1)
        Dim spi2 As New StringValuePropertyInfo
        With spi2
            .Name = "NetworkUserId"
            .ColumnName = "NETWORK_USER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "Network User Id"
            .Description = "Network User Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Write
            .MaxLength = 8000
        End With
        s.Add(spi2)
        Dim spi3 As New StringValuePropertyInfo
        With spi3
            .Name = "UserName"
            .ColumnName = "USER_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "User Name"
            .Description = "User Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Write
            .MaxLength = 80
        End With
        s.Add(spi3)
        Dim spi4 As New BooleanValuePropertyInfo
        With spi4
            .Name = "QuickLinkSubscriptionFlag"
            .ColumnName = "QUICK_LINK_SUB_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "Quick Link Sub Flag"
            .Description = "Quick Link Sub Flag"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Write
            ' Both subscription flags are required and default to False, so a new item not filled
            ' from the view starts with both flags False.
            .DefaultValue = False
        End With
        s.Add(spi4)
        Dim spi5 As New BooleanValuePropertyInfo
        With spi5
            .Name = "MyMemberSubscriptionFlag"
            .ColumnName = "MY_MEMBER_SUB_FLAG"
            .Type = GetType(Boolean)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "My Member Sub Flag"
            .Description = "My Member Sub Flag"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Write
            .DefaultValue = False
        End With
        s.Add(spi5)
        ' The schema is registered only after all five fields have been added to it. A field built
        ' but not passed to s.Add never maps to a column.
        Me.Schemas.Add(s)
    End Sub

#End Region

#Region " Property Descriptors "

    ' Returns the property descriptors of the item type
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim mi As System.Reflection.MethodInfo
        Dim t As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewShptCheckboxStatus))
        ' FlattenHierarchy lets a public static PropertyDescriptors inherited from a base class be
        ' found, as well as one declared on the item type itself.
        mi = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If mi Is Nothing Then
            ' Without such a method, descriptors are built by ordinary reflection over the item
            ' type.
            Return System.ComponentModel.TypeDescriptor.GetProperties(t)
        Else
            ' The method is static, so it is invoked with no target and no arguments. Its result
            ' must be a PropertyDescriptorCollection or the cast throws.
            Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

#End Region
End Class
#End Region
End Namespace


#Region " UserDefinedObnoraViewShptCheckboxStatus Business Object Class "
Namespace UserDefinedInfo
''' <summary>
''' A read-only row of the checkbox view holding one user's two subscription flags.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewShptCheckboxStatus
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewShptCheckboxStatus

#Region " Constructors "
    Public Sub New()
    End Sub

    ' Parameterized constructor. This is for subobject construction
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Without a data row, the item starts empty and takes its values from schema defaults.
        MyBase.New(Container, Nothing)
    End Sub

    ' Parameterized constructor. This is for subobject construction
    ' with a populated data row
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    ' The schemaing constuctor
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ' The serialization constructor takes care of serializing data across
    ' tiers. Do not worry about it for now.
    Public Sub New( _
        ByVal info As System.Runtime.Serialization.SerializationInfo, _
        ByVal context As System.Runtime.Serialization.StreamingContext _
        )
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Object Properties "

#Region " Property: MilerelUserId "
    ' Milerel User Id
    Public Overridable ReadOnly Property MilerelUserId() As String Implements IUserDefinedObnoraViewShptCheckboxStatus.MilerelUserId
        Get
            ' Getter looks up the value by the schema property Name, so these strings must stay in
            ' step with InitializeSchema.
            Return Getter("MilerelUserId")
        End Get
    End Property
#End Region
#Region " Property: NetworkUserId "
    ' Network User Id
    Public Overridable ReadOnly Property NetworkUserId() As String Implements IUserDefinedObnoraViewShptCheckboxStatus.NetworkUserId
        Get
            Return Getter("NetworkUserId")
        End Get
    End Property
#End Region
#Region " Property: UserName "
    ' User Name
    Public Overridable ReadOnly Property UserName() As String Implements IUserDefinedObnoraViewShptCheckboxStatus.UserName
        Get
            Return Getter("UserName")
        End Get
    End Property
#End Region
#Region " Property: QuickLinkSubscriptionFlag "
    ' Quick Link Sub Flag
    Public Overridable ReadOnly Property QuickLinkSubscriptionFlag() As Boolean Implements IUserDefinedObnoraViewShptCheckboxStatus.QuickLinkSubscriptionFlag
        Get
            ' The Boolean result comes from the field declared with BooleanValuePropertyInfo over
            ' QUICK_LINK_SUB_FLAG.
            Return Getter("QuickLinkSubscriptionFlag")
        End Get
    End Property
#End Region
#Region " Property: MyMemberSubscriptionFlag "
    ' My Member Sub Flag
    Public Overridable ReadOnly Property MyMemberSubscriptionFlag() As Boolean Implements IUserDefinedObnoraViewShptCheckboxStatus.MyMemberSubscriptionFlag
        Get
            Return Getter("MyMemberSubscriptionFlag")
        End Get
    End Property
#End Region
#End Region

End Class
End Namespace
#End Region
#End Region


#Region " CALNENIX Code Block [UserDefinedObnoraViewShptCheckquicklinks] "
#Region " UserDefinedObnoraViewShptCheckquicklinkes Business Collection Class "
Namespace UserDefinedInfo
''' <summary>
''' A read-only collection over the quick-link view, filled by user and customer.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewShptCheckquicklinkes
    Inherits BusinessObjectCollection
    Implements IUserDefinedObnoraViewShptCheckquicklinkes

#Region " Collection Constructors "

    ' You must implement at least the 4 constructors use below.

    ' The default constructor requires no parameters and is used
    ' to create a top-level, empty collection prior to populating
    ' it with a batch of values.

    Public Sub New()
    End Sub

    ' The parameterized constructor receives_the workgroup ID of the currently
    ' logged on user and an OrgUnitId. You will typically populate this
    ' collection immediately after instantiating the collection. Populating
    ' a collection with a parameterized constructor typically means
    ' that the collection will receive a workgroup filter, meaning that
    ' when filling the collection, only the definitions assigned to
    ' the currently logged on user's workgroups will be select.

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ' The weakly typed parameterized constructor. Do not worry about it for now.
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ' The serialization constructor takes care of serializing data across
    ' tiers. Do not worry about it for now.
    Public Sub New( _
        ByVal info As System.Runtime.Serialization.SerializationInfo, _
        ByVal context As System.Runtime.Serialization.StreamingContext _
        )
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Create Collection Metadata "

    ' Override this method to set the collection level metadata properties.
    ' You can set the default sorting order(s), applicable filters, as well
    ' as which namespace this class belongs to.
    Protected Overrides Sub InitializeClass()
        ' Set up the class name. This is a handy alternative to using a fake constructor
        ' and setting the name property right there. This is the proper way to set the name.
        If Name.Length = 0 Then Name = "UserDefinedObnoraViewShptCheckquicklinkes"
        ' Set this to YOUR unique namespace
        Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
        ' Designate the interface and list type. This is used by CALNENIX for
        ' reflection purposes. Use the References property to designate
        ' references to other namespaces. Do not worry about this for now.
        _ListInterface = GetType(IUserDefinedObnoraViewShptCheckquicklinkes)
        ' The item interface below must resolve to a type that implements it, or the indexer and
        ' CreateNew casts fail.
        _ListType = App.GetAPITypeForInterface(_ListInterface)
        _ItemInterface = GetType(IUserDefinedObnoraViewShptCheckquicklinks)
        _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub
#End Region

#Region " Collection Object Methods "

    ' Strongly typed Item property
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptCheckquicklinks Implements IUserDefinedObnoraViewShptCheckquicklinkes.Item
        Get
            ' As in the other collection, an out-of-range index yields Nothing rather than an
            ' exception.
            If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewShptCheckquicklinks)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ' This method will fill the collection, using the initialized schema
    ' metadata, any sort orders defind in InitializeClass, as well as any
    ' applicable filters, given the Filter property and the current workgroup.
    ' CALNENIX automatically wires up the meta data, as well as the persistence capabilities inherent
    ' in the schema definitions. As such most collections require no data access coding.
    Public Overridable Overloads Sub Fill( _
        ByVal MilerelUserId As String, _
        ByVal CustomerId As String _
        ) Implements IUserDefinedObnoraViewShptCheckquicklinkes.Fill

        ' Clearing first matters more here because this overload adds two conditions. Without it,
        ' a second call would also keep both pairs from the first call.
        Filter.Reset()
        Filter.Add("MilerelUserId", MilerelUserId)
        ' Both conditions apply together, so a fill returns only the quick-link rows for this user
        ' and this customer. These key names must also match the schema property names.
        Filter.Add("CustomerId", CustomerId)
        Fill()
    End Sub

    ' Overridden strongly typed Add method
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptCheckquicklinks) As Integer Implements IUserDefinedObnoraViewShptCheckquicklinkes.Add
        ' The base class (BusinessObjectCollection)'s Add method to add the item to the listing collection
        MyBase.Add(Item)
        ' Return the index o the added object
        Return (Count - 1)
    End Function

    ' Strongly typed method that creates a new list object
    Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewShptCheckquicklinks Implements IUserDefinedObnoraViewShptCheckquicklinkes.AddNew
        ' Relies on Add returning Count - 1, the index of the appended item.
        Return Me(Add(CreateNew()))
    End Function

    Overloads Function CreateNew() As IUserDefinedObnoraViewShptCheckquicklinks Implements IUserDefinedObnoraViewShptCheckquicklinkes.CreateNew
        Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewShptCheckquicklinks)
    End Function

    ' Overridden strongly typed Remove method
    Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewShptCheckquicklinks) Implements IUserDefinedObnoraViewShptCheckquicklinkes.Remove
        ' The base class's method to remove the item from the listing collection
        MyBase.Remove(Item)
    End Sub
#End Region

#Region " Summary Schema Initialization Method "

    ' This strongly typed method initializes _all_ the properties and values
    ' for the ClassList summary. You can use the common code snippets
    ' CALNENIX property code snippets to generate property creation code for you. 
    '  
    ' Important: 
    ' It is recommended that you do not use a constant class name when 
    ' instantiating the schema. This practice makes it very easy to change class
    ' names, and to copy/paste code. If your class name is Quiz, then use:
    ' New Schema(Me.Name). This way, no matter what name to give you class, 
    ' you won't have to change the schema initialization code.

    Protected Overrides Sub InitializeSchema()
        ' Declare a schema object first
        Dim s As ISchema
        s = New Schema()
        ' Depends on _ListInterface having been set in InitializeClass first.
        s.Name = _ListInterface.FullName
        s.ItemCaption = "USR_OBNORA_VW_SHPT_CheckQuickLinks"
        ' Specify the data view name you plan to map this to. If you use Stored Procedures,
        ' this is the name of the Stored Procedure. If you use an API Custom Object, this is the
        ' custom object name
        s.TableName = "USR_OBNORA_VW_SHPT_CheckQuickLinks"
        ' Is this a table, view, stored procedure, or a sql statement
        s.DatabaseObjectType = DatabaseObjectTypeEnum.View
        Dim spi As New StringValuePropertyInfo
        With spi
            .Name = "MilerelUserId"
            .ColumnName = "MILEREL_USER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "Milerel User Id"
            .Description = "Milerel User Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 1
            .AccessModifier = AccessModifiers.Write
            .MaxLength = 20
        End With
        s.Add(spi)
        Dim spi1 As New StringValuePropertyInfo
        With spi1
            .Name = "NetworkUserId"
            .ColumnName = "NETWORK_USER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "Network User Id"
            .Description = "Network User Id"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Write
            .MaxLength = 8000
        End With
        s.Add(spi1)
        Dim spi2 As New StringValuePropertyInfo
        With spi2
            .Name = "StaffName"
            .ColumnName = "STAFF_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "Staff Name"
            .Description = "Staff Name"
            .IsValueType = True
            .IsRequired = False
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Write
            .MaxLength = 80
        End With
        s.Add(spi2)
        Dim spi3 As New StringValuePropertyInfo
        With spi3
            .Name = "CustomerId"
            .ColumnName = "CUSTOMER_ID"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "Customer Id"
            .Description = "Customer Id"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            ' Together with MilerelUserId at position 1, CustomerId at position 4 forms the row
            ' key, so one user's quick link to one customer is one row. Positions 2 and 3 are not
            ' used in this schema.
            .KeyPosition = 4
            .AccessModifier = AccessModifiers.Write
            ' CustomerId is limited to 12 characters and is required, as it is part of the row
            ' key.
            .MaxLength = 12
        End With
        s.Add(spi3)
        Dim spi4 As New StringValuePropertyInfo
        With spi4
            .Name = "CustomerName"
            .ColumnName = "CUSTOMER_NAME"
            .Type = GetType(String)
            .PropertyType = PropertyTypeEnum.Persisted
            .Caption = "Customer Name"
            .Description = "Customer Name"
            .IsValueType = True
            .IsRequired = True
            .Unicode = False
            .KeyPosition = 0
            .AccessModifier = AccessModifiers.Write
            .MaxLength = 8000
        End With
        s.Add(spi4)
        ' The schema is registered only after all five fields have been added to it.
        Me.Schemas.Add(s)
    End Sub

#End Region

#Region " Property Descriptors "

    ' Returns the property descriptors of the item type
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim mi As System.Reflection.MethodInfo
        Dim t As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewShptCheckquicklinks))
        ' Same lookup as the other collection, including static members inherited from base
        ' classes.
        mi = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If mi Is Nothing Then
            Return System.ComponentModel.TypeDescriptor.GetProperties(t)
        Else
            Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

#End Region
End Class
#End Region
End Namespace


#Region " UserDefinedObnoraViewShptCheckquicklinks Business Object Class "
Namespace UserDefinedInfo
''' <summary>
''' A read-only row of the quick-link view: one customer kept as a quick link by one staff user.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewShptCheckquicklinks
    Inherits BusinessObject
    Implements IUserDefinedObnoraViewShptCheckquicklinks

#Region " Constructors "
    Public Sub New()
    End Sub

    ' Parameterized constructor. This is for subobject construction
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Without a data row, the item starts empty and takes its values from schema defaults.
        MyBase.New(Container, Nothing)
    End Sub

    ' Parameterized constructor. This is for subobject construction
    ' with a populated data row
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    ' The schemaing constuctor
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ' The serialization constructor takes care of serializing data across
    ' tiers. Do not worry about it for now.
    Public Sub New( _
        ByVal info As System.Runtime.Serialization.SerializationInfo, _
        ByVal context As System.Runtime.Serialization.StreamingContext _
        )
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Object Properties "
#Region " Property: MilerelUserId "
    ' Milerel User Id
    Public Overridable ReadOnly Property MilerelUserId() As String Implements IUserDefinedObnoraViewShptCheckquicklinks.MilerelUserId
        Get
            ' Getter uses the schema property Name, so this string must match InitializeSchema in
            ' the collection.
            Return Getter("MilerelUserId")
        End Get
    End Property
#End Region
#Region " Property: NetworkUserId "
    ' Network User Id
    Public Overridable ReadOnly Property NetworkUserId() As String Implements IUserDefinedObnoraViewShptCheckquicklinks.NetworkUserId
        Get
            Return Getter("NetworkUserId")
        End Get
    End Property
#End Region
#Region " Property: StaffName "
    ' Staff Name
    Public Overridable ReadOnly Property StaffName() As String Implements IUserDefinedObnoraViewShptCheckquicklinks.StaffName
        Get
            Return Getter("StaffName")
        End Get
    End Property
#End Region
#Region " Property: CustomerId "
    ' Customer Id
    Public Overridable ReadOnly Property CustomerId() As String Implements IUserDefinedObnoraViewShptCheckquicklinks.CustomerId
        Get
            Return Getter("CustomerId")
        End Get
    End Property
#End Region
#Region " Property: CustomerName "
    ' Customer Name
    Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewShptCheckquicklinks.CustomerName
        Get
            Return Getter("CustomerName")
        End Get
    End Property
#End Region
#End Region

End Class
End Namespace
#End Region
#End Region
