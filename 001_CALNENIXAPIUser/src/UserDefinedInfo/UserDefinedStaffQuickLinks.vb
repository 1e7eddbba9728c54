' Holds the staff quick-link records: a collection class that describes the USR_STAFF_QUICK_LINK
' table and loads rows from it, and an item class that exposes one row. The collection first
' resolves its concrete list and item types in InitializeClass. InitializeSchema then maps each
' property name to a column and marks UserId, MasterCustomerId and SubcustomerId as key positions
' 1 to 3. Fill narrows the load through the shared Filter. The item class reads and writes every
' field through Getter and Setter, keyed by the same property-name strings, so a name changed in
' one place must be changed in the schema and the filter too.
Imports Microsoft.VisualBasic
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports System.ComponentModel
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' The serialization attribute works with the (SerializationInfo, StreamingContext) constructor
''' below, which passes the stream state straight to the base.
''' </summary>
<Serializable()>
Public Class UserDefinedStaffQuickLinks
  Inherits CALNENIX.API.Core.BusinessObjectCollection
  Implements IUserDefinedStaffQuickLinks

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)

  End Sub

  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

  ''' <summary>
  ''' Name is set only when it is still empty, so a name given through the (Name, ParentObject)
  ''' constructor is kept if the base has set it first. The list and item types are whatever
  ''' [Global].App maps the two interfaces to, not these classes by name.
  ''' </summary>
  Protected Overrides Sub InitializeClass()
    If Name.Length = 0 Then Name = "UserDefinedStaffQuickLinks"
    CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
    _ListInterface = GetType(IUserDefinedStaffQuickLinks)
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedStaffQuickLink)
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
  End Sub

  ''' <summary>
  ''' An index outside 0 to Count - 1 returns Nothing instead of throwing, so callers must check the
  ''' result; with 3 items, index 3 or -1 gives Nothing. The non-short-circuit And is harmless here,
  ''' because both comparisons are safe to evaluate.
  ''' </summary>
  Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedStaffQuickLink Implements IUserDefinedStaffQuickLinks.Item
    Get
      If nIndex >= 0 And nIndex < Items.Count Then
        Return CType(MyBase.Item(nIndex), IUserDefinedStaffQuickLink)
      Else
        Return Nothing
      End If
    End Get
  End Property

  ''' <summary>
  ''' Filter.Reset runs first so that criteria from an earlier call are not combined with these. The
  ''' keys match the schema's property names for the three key columns, and SubcustomerId is passed
  ''' as text, so 5 becomes "5". The parameterless Fill then performs the load using this filter.
  ''' </summary>
  Public Overridable Overloads Sub Fill( _
                      ByVal UserId As String, _
                      ByVal MasterCustomerId As String, _
                      ByVal SubcustomerId As Integer) Implements IUserDefinedStaffQuickLinks.Fill

    Filter.Reset()
    Filter.Add("UserId", UserId)
    Filter.Add("MasterCustomerId", MasterCustomerId)
    Filter.Add("SubcustomerId", CStr(SubcustomerId))
    Fill()
  End Sub

  ''' <summary>
  ''' Returns Count - 1 after the base Add, which is the new item's index when the base appends at
  ''' the end; AddNew depends on this to find the item again.
  ''' </summary>
  Public Overridable Function Add(ByVal Item As IUserDefinedStaffQuickLink) As Integer Implements IUserDefinedStaffQuickLinks.Add
    MyBase.Add(CType(Item, CALNENIX.API.Core.IBusinessObject))
    Return (Count - 1)
  End Function

  ''' <summary>
  ''' Creates an item, adds it to the collection, and returns it through the Item property, so the
  ''' result is the object now held at that index.
  ''' </summary>
  Public Overridable Shadows Function AddNew() As IUserDefinedStaffQuickLink Implements IUserDefinedStaffQuickLinks.AddNew
    Return Item(Add(CreateNew))
  End Function

  ''' <summary>
  ''' The new item is stamped with the current time, but it is not yet in the collection; only
  ''' AddNew or an explicit Add puts it there.
  ''' </summary>
  Public Shadows Function CreateNew() As IUserDefinedStaffQuickLink Implements IUserDefinedStaffQuickLinks.CreateNew
    Dim newItem As IUserDefinedStaffQuickLink = CType(MyBase.BaseCreateNew(), IUserDefinedStaffQuickLink)
    newItem.AddedOn = Date.Now
    Return newItem
  End Function

  ''' <summary>
  ''' The cast selects the base Remove overload that takes a business object.
  ''' </summary>
  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedStaffQuickLink) Implements IUserDefinedStaffQuickLinks.Remove
    MyBase.Remove(CType(Item, CALNENIX.API.Core.IBusinessObject))
  End Sub

  ''' <summary>
  ''' Builds one schema for the table. Each property Name here must equal the string that the item's
  ''' Getter and Setter and the Fill filter use. Column names such as ADDOPER differ from the
  ''' property names, and the mapping is set only here.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim quickLinkSchema As ISchema
    Dim userIdPropertyInfo As StringValuePropertyInfo
    Dim masterCustomerIdPropertyInfo As StringValuePropertyInfo
    Dim subcustomerIdPropertyInfo As IntegerValuePropertyInfo
    Dim activeFlagPropertyInfo As BooleanValuePropertyInfo
    Dim addedByPropertyInfo As StringValuePropertyInfo
    Dim addedOnPropertyInfo As DateValuePropertyInfo
    Dim changedByPropertyInfo As StringValuePropertyInfo
    Dim changedOnPropertyInfo As DateValuePropertyInfo
    Dim concurrencyIdPropertyInfo As LongValuePropertyInfo

    quickLinkSchema = New Schema
    ' Depends on InitializeClass having already set _ListInterface; if it were still Nothing,
    ' reading FullName would throw.
    quickLinkSchema.Name = _ListInterface.FullName
    quickLinkSchema.ItemCaption = "Staff Quick Link"
    quickLinkSchema.TableName = "USR_STAFF_QUICK_LINK"
    quickLinkSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

    userIdPropertyInfo = New StringValuePropertyInfo()
    With userIdPropertyInfo
      .Name = "UserId"
      .ColumnName = "USER_ID"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "User Id"
      .Description = "User Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' Key positions 1, 2 and 3 give the composite key order UserId, MasterCustomerId,
      ' SubcustomerId.
      .KeyPosition = 1
      .AccessModifier = AccessModifiers.Private
      ' Limited to 20 characters, stored as non-Unicode.
      .MaxLength = 20
    End With
    quickLinkSchema.Add(userIdPropertyInfo)

    masterCustomerIdPropertyInfo = New StringValuePropertyInfo()
    With masterCustomerIdPropertyInfo
      .Name = "MasterCustomerId"
      .ColumnName = "MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Master Customer Id"
      .Description = "Master Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = AccessModifiers.Private
      .MaxLength = 12
    End With
    quickLinkSchema.Add(masterCustomerIdPropertyInfo)

    subcustomerIdPropertyInfo = New IntegerValuePropertyInfo()
    With subcustomerIdPropertyInfo
      .Name = "SubcustomerId"
      .ColumnName = "SUB_CUSTOMER_ID"
      .Type = GetType(Integer)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Sub Customer Id"
      .Description = "Sub Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 3
      .AccessModifier = AccessModifiers.Private
      ' Range is 0 to 999, with 0 when no value is given.
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999
    End With
    quickLinkSchema.Add(subcustomerIdPropertyInfo)

    activeFlagPropertyInfo = New BooleanValuePropertyInfo()
    With activeFlagPropertyInfo
      .Name = "ActiveFlag"
      .ColumnName = "ACTIVE_FLAG"
      .Type = GetType(Boolean)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Active Flag"
      .Description = "Active Flag"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      ' KeyPosition 0, which all the non-key columns below share, keeps this column out of the 1
      ' to 3 key sequence.
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      .DefaultValue = False
    End With
    quickLinkSchema.Add(activeFlagPropertyInfo)

    addedByPropertyInfo = New StringValuePropertyInfo()
    With addedByPropertyInfo
      .Name = "AddedBy"
      .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      ' AddedBy is required, but nothing in this class sets it, so the caller must supply it
      ' before the row is saved.
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      .MaxLength = 20
    End With
    quickLinkSchema.Add(addedByPropertyInfo)

    addedOnPropertyInfo = New DateValuePropertyInfo()
    With addedOnPropertyInfo
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      ' Date.Now is read when this line runs, as the schema is built, so CreateNew sets AddedOn to
      ' the time each link is created.
      .DefaultValue = Date.Now
    End With
    quickLinkSchema.Add(addedOnPropertyInfo)

    changedByPropertyInfo = New StringValuePropertyInfo()
    With changedByPropertyInfo
      .Name = "ChangedBy"
      .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      ' The modification columns are optional, unlike the Added ones.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      .MaxLength = 20
    End With
    quickLinkSchema.Add(changedByPropertyInfo)

    changedOnPropertyInfo = New DateValuePropertyInfo()
    With changedOnPropertyInfo
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
    End With
    quickLinkSchema.Add(changedOnPropertyInfo)

    concurrencyIdPropertyInfo = New LongValuePropertyInfo()
    With concurrencyIdPropertyInfo
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      .Type = GetType(Long)
      .PropertyType = PropertyTypeEnum.DataProperty
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Private
      .DefaultValue = 0
      .MinValue = 0
      ' The upper bound of twelve nines is beyond the Integer range, which is why this column uses
      ' a Long property info.
      .MaxValue = 999999999999
    End With
    quickLinkSchema.Add(concurrencyIdPropertyInfo)

    ' The schema takes effect only once it is registered in Schemas.
    Schemas.Add(quickLinkSchema)

  End Sub

  ''' <summary>
  ''' Shared, so it needs no instance. It resolves the mapped item type and looks for a public
  ''' static PropertyDescriptors method, including inherited ones through FlattenHierarchy.
  ''' Invoke(Nothing, Nothing) requires that method to be static and parameterless. If no such
  ''' method exists, it falls back to the standard TypeDescriptor properties of the type.
  ''' </summary>
  Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection
    Dim itemType As Type
    Dim getPropertyDescriptorsMethod As Reflection.MethodInfo

    itemType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedStaffQuickLink))

    getPropertyDescriptorsMethod = itemType.GetMethod("PropertyDescriptors", _
        Reflection.BindingFlags.Static Or _
        Reflection.BindingFlags.Public Or _
        Reflection.BindingFlags.FlattenHierarchy)

    If getPropertyDescriptorsMethod Is Nothing Then
      Return TypeDescriptor.GetProperties(itemType)
    Else
      Return CType(getPropertyDescriptorsMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
    End If

  End Function

End Class

''' <summary>
''' One quick-link row. Each property is a typed view over the base's named value store.
''' </summary>
<Serializable()> _
Public Class UserDefinedStaffQuickLink
  Inherits CALNENIX.API.Core.BusinessObject
  Implements IUserDefinedStaffQuickLink

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection)
    ' Passing Nothing as the row creates an item tied to the container but not backed by an
    ' existing DataRow.
    MyBase.New(Container, Nothing)
  End Sub

  ''' <summary>
  ''' Wraps an existing DataRow, as when rows come from a load.
  ''' </summary>
  Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, _
      ByVal Row As System.Data.DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

  ''' <summary>
  ''' The key strings must match the schema names exactly. A mismatch compiles but fails or misreads
  ''' at run time.
  ''' </summary>
  Public Overridable Shadows Property UserId() As String Implements IUserDefinedStaffQuickLink.UserId
    Get
      Return CType(Getter("UserId"), String)
    End Get
    Set(ByVal Value As String)
      Setter("UserId", Value)
    End Set
  End Property

  Public Overridable Shadows Property MasterCustomerId() As String Implements IUserDefinedStaffQuickLink.MasterCustomerId
    Get
      Return CType(Getter("MasterCustomerId"), String)
    End Get
    Set(ByVal Value As String)
      Setter("MasterCustomerId", Value)
    End Set
  End Property

  ''' <summary>
  ''' If Getter returns Nothing, CType yields 0, so an unset SubcustomerId reads as 0, the schema
  ''' default.
  ''' </summary>
  Public Overridable Shadows Property SubcustomerId() As Integer Implements IUserDefinedStaffQuickLink.SubcustomerId
    Get
      Return CType(Getter("SubcustomerId"), Integer)
    End Get
    Set(ByVal Value As Integer)
      Setter("SubcustomerId", Value)
    End Set
  End Property

  ''' <summary>
  ''' An unset flag read as Nothing becomes False through CType.
  ''' </summary>
  Public Overridable Shadows Property ActiveFlag() As Boolean Implements IUserDefinedStaffQuickLink.ActiveFlag
    Get
      Return CType(Getter("ActiveFlag"), Boolean)
    End Get
    Set(ByVal Value As Boolean)
      Setter("ActiveFlag", Value)
    End Set
  End Property

  Public Overridable Shadows Property AddedBy() As String Implements IUserDefinedStaffQuickLink.AddedBy
    Get
      Return CType(Getter("AddedBy"), String)
    End Get
    Set(ByVal Value As String)
      Setter("AddedBy", Value)
    End Set
  End Property

  ''' <summary>
  ''' A Nothing value converts to Date.MinValue rather than failing.
  ''' </summary>
  Public Overridable Shadows Property AddedOn() As DateTime Implements IUserDefinedStaffQuickLink.AddedOn
    Get
      Return CType(Getter("AddedOn"), DateTime)
    End Get
    Set(ByVal Value As DateTime)
      Setter("AddedOn", Value)
    End Set
  End Property

  Public Overridable Shadows Property ChangedBy() As String Implements IUserDefinedStaffQuickLink.ChangedBy
    Get
      Return CType(Getter("ChangedBy"), String)
    End Get
    Set(ByVal Value As String)
      Setter("ChangedBy", Value)
    End Set
  End Property

  ''' <summary>
  ''' ChangedOn is optional in the schema, so an unmodified row may read as Date.MinValue if Getter
  ''' returns Nothing.
  ''' </summary>
  Public Overridable Shadows Property ChangedOn() As DateTime Implements IUserDefinedStaffQuickLink.ChangedOn
    Get
      Return CType(Getter("ChangedOn"), DateTime)
    End Get
    Set(ByVal Value As DateTime)
      Setter("ChangedOn", Value)
    End Set
  End Property

  ''' <summary>
  ''' Written through Setter like the other fields, and limited in the schema to 0 to 999999999999.
  ''' </summary>
  Public Overridable Shadows Property ConcurrencyId() As Long Implements IUserDefinedStaffQuickLink.ConcurrencyId
    Get
      Return CType(Getter("ConcurrencyId"), Long)
    End Get
    Set(ByVal Value As Long)
      Setter("ConcurrencyId", Value)
    End Set
  End Property

End Class

End Namespace
