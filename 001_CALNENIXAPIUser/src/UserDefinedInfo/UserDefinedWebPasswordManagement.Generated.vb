' Defines a collection of web password chronicle records and the record type itself, both on the
' shared business-object base classes. The collection maps its interfaces to concrete types at
' initialization, then describes the USR_WEB_PASSWORD_CHRONICLE table in a schema. That schema has
' a four-part key (customer id, sub-customer id, username, auto-numbered chronicle id) plus audit
' and concurrency columns. Fill loads rows matching one full key, and AddNew creates, stamps,
' appends and returns a new record. Each record exposes the schema's columns as typed properties,
' reading and writing each through the base Getter and Setter by property name.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.API.User.UserDefinedInfo

Namespace UserDefinedInfo
''' <summary>
''' Collection side of the pair; it owns the schema that the UserDefinedWebPasswordChronicle items
''' are described by.
''' </summary>
<Serializable()> _
Public Class UserDefinedWebPasswordChronicles
  Inherits BusinessObjectCollection
  Implements IUserDefinedWebPasswordChronicles

#Region " Constructors "

  Public Sub New()

    MyBase.New()

  End Sub

  ''' <summary>
  ''' Passes the organization and organization unit identifiers straight to
  ''' BusinessObjectCollection.
  ''' </summary>
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

    MyBase.New(OrgId, OrgUnitId)

  End Sub

  ''' <summary>
  ''' Creates a collection with a given name under a parent business object; InitializeClass keeps
  ''' that name because it only fills Name when it is empty.
  ''' </summary>
  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

    MyBase.New(Name, ParentObject)

  End Sub

#Region " Serialization "

  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

    MyBase.New(info, context)

  End Sub

#End Region


  ''' <summary>
  ''' Sets the name, namespace and the four type fields that InitializeSchema and item creation
  ''' depend on.
  ''' </summary>
  Protected Overrides Sub InitializeClass()

    ' A name given through the Name/ParentObject constructor survives; only an empty name gets the
    ' default.
    If Me.Name.Length = 0 Then
      Me.Name = "UserDefinedWebPasswordChronicles"
    End If
    Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User

    _ListInterface = GetType(IUserDefinedWebPasswordChronicles)
    ' The concrete list and item types come from the application's interface-to-type lookup, not
    ' from this class, so whatever type is registered for each interface is the one used.
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedWebPasswordChronicle)
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

  End Sub

#End Region

#Region " Business Methods "

  Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebPasswordChronicle Implements IUserDefinedWebPasswordChronicles.Item
    Get
      ' Out-of-range indexes give Nothing instead of an error; with 3 items, indexes 0 to 2 return
      ' items while -1 or 3 return Nothing.
      If nIndex >= 0 And nIndex < Me.Items.Count Then
        Return MyBase.Item(nIndex)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal Username As String, ByVal ChronicleId As Long) Implements IUserDefinedWebPasswordChronicles.Fill
    ' The filter is reset first, so this call loads only by the four key values given here; the
    ' keys match the schema property names.
    Filter.Reset()
    Filter.Add("MasterCustomerId", MasterCustomerId)
    Filter.Add("SubcustomerId", SubcustomerId)
    Filter.Add("Username", Username)
    Filter.Add("ChronicleId", ChronicleId)
    Fill()
  End Sub

  Public Overridable Function Add(ByVal Item As IUserDefinedWebPasswordChronicle) As Integer Implements IUserDefinedWebPasswordChronicles.Add
    MyBase.Add(Item)
    ' Reports the new item's position as Count - 1, which holds as long as the base Add appends at
    ' the end; with 2 items before, Count becomes 3 and 2 is returned.
    Return Count - 1
  End Function

  Public Overridable Function AddNew() As IUserDefinedWebPasswordChronicle Implements IUserDefinedWebPasswordChronicles.AddNew
    ' Creates the item, appends it, then reads it back through Item using the index Add returned,
    ' so the caller gets the same object now held in the list.
    AddNew = Me(Me.Add(Me.CreateNew))
  End Function

  Public Function CreateNew() As IUserDefinedWebPasswordChronicle Implements IUserDefinedWebPasswordChronicles.CreateNew
    ' BaseCreateNew builds the item; the cast to the item interface fails if the registered item
    ' type does not implement it.
    Dim NewItem As IUserDefinedWebPasswordChronicle = CType(Me.BaseCreateNew, IUserDefinedWebPasswordChronicle)
    ' Each new item is stamped with the current time when it is created, not with a time fixed
    ' when the schema was built.
    NewItem.AddedOn = Date.Now
    Return NewItem
  End Function

  Public Overridable Sub Remove(ByVal Item As IUserDefinedWebPasswordChronicle) Implements IUserDefinedWebPasswordChronicles.Remove
    MyBase.Remove(Item)
  End Sub

#Region " SchemaInfo "

  ''' <summary>
  ''' Builds the single schema for this collection: table name, then one property info per column in
  ''' the order the record exposes them.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()

    Dim Schema As ISchema

    Schema = New Schema
    ' Reads _ListInterface, so InitializeClass must have run before this method or the name lookup
    ' has no type to use.
    Schema.Name = _ListInterface.FullName
    Schema.ItemCaption = "Web Password Chronicle"
    Schema.TableName = "USR_WEB_PASSWORD_CHRONICLE"
    Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

    Dim MasterCustomerIdPropertyInfo As New StringValuePropertyInfo
    With MasterCustomerIdPropertyInfo
      .Name = "MasterCustomerId"
      .ColumnName = "MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Master Customer Id"
      .Description = "Master Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' Key positions 1 to 4 give the composite key order: customer id, sub-customer id, username,
      ' chronicle id; KeyPosition 0 marks a non-key column.
      .KeyPosition = 1
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 12
    End With
    Schema.Add(MasterCustomerIdPropertyInfo)

    Dim SubcustomerIdPropertyInfo As New IntegerValuePropertyInfo
    With SubcustomerIdPropertyInfo
      .Name = "SubcustomerId"
      .ColumnName = "SUB_CUSTOMER_ID"
      .Type = GetType(Integer)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Sub Customer Id"
      .Description = "Sub Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      ' Sub-customer ids are limited to 0 through 999 and default to 0.
      .MaxValue = 999
    End With
    Schema.Add(SubcustomerIdPropertyInfo)

    Dim UsernamePropertyInfo As New StringValuePropertyInfo
    With UsernamePropertyInfo
      .Name = "Username"
      .ColumnName = "USERNAME"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Username"
      .Description = "Username"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 3
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 8000
    End With
    Schema.Add(UsernamePropertyInfo)

    Dim ChronicleIdPropertyInfo As New LongValuePropertyInfo
    With ChronicleIdPropertyInfo
      .Name = "ChronicleId"
      .ColumnName = "CHRONICLE_ID"
      .Type = GetType(Long)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Chronicle Id"
      .Description = "Chronicle Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 4
      .AccessModifier = AccessModifiers.Public
      ' The chronicle id is auto-numbered and is the last key part, so several rows can share one
      ' customer, sub-customer and username and differ only here.
      .IsAutoNumbered = True
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    Schema.Add(ChronicleIdPropertyInfo)

    Dim AddedByPropertyInfo As New StringValuePropertyInfo
    With AddedByPropertyInfo
      .Name = "AddedBy"
      .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 20
    End With
    Schema.Add(AddedByPropertyInfo)

    Dim AddedOnPropertyInfo As New DateValuePropertyInfo
    With AddedOnPropertyInfo
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      ' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to the time each
      ' row is created.
      .DefaultValue = Date.Now
    End With
    Schema.Add(AddedOnPropertyInfo)

    Dim ChangedByPropertyInfo As New StringValuePropertyInfo
    With ChangedByPropertyInfo
      .Name = "ChangedBy"
      .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      ' ChangedBy and ChangedOn are the only columns here marked not required; every other column
      ' has IsRequired set to True.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 20
    End With
    Schema.Add(ChangedByPropertyInfo)

    Dim ChangedOnPropertyInfo As New DateValuePropertyInfo
    With ChangedOnPropertyInfo
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
    End With
    Schema.Add(ChangedOnPropertyInfo)

    Dim ConcurrencyIdPropertyInfo As New LongValuePropertyInfo
    With ConcurrencyIdPropertyInfo
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      .Type = GetType(Long)
      .PropertyType = PropertyTypeEnum.Standard
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      ' Required, defaulting to 0 and ranging from 0 to 999999999999, the same bounds as the
      ' chronicle id.
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    Schema.Add(ConcurrencyIdPropertyInfo)

    ' The finished schema becomes available only after it is added to Schemas, at the end of this
    ' method.
    Schemas.Add(Schema)

  End Sub

  ''' <summary>
  ''' Gives property descriptors for the item type without an instance, for example for binding a
  ''' list to columns.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

    Dim t As Type
    Dim oInfo As System.Reflection.MethodInfo

    t = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedWebPasswordChronicle))

    ' Looks for a public static PropertyDescriptors method on the concrete item type, including
    ' one inherited from a base class through FlattenHierarchy.
    oInfo = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)

    ' With no such method, it falls back to TypeDescriptor.GetProperties on the type; otherwise
    ' the static method is called with no target and no arguments.
    If oInfo Is Nothing Then
      Return System.ComponentModel.TypeDescriptor.GetProperties(t)
    Else
      Return oInfo.Invoke(Nothing, Nothing)
    End If

  End Function

#End Region

#End Region

End Class

''' <summary>
''' One chronicle row; its constructors mirror those of UserDefinedWebFormRequest and forward to
''' BusinessObject.
''' </summary>
<Serializable()> _
Public Class UserDefinedWebPasswordChronicle
  Inherits BusinessObject
  Implements IUserDefinedWebPasswordChronicle

#Region " Constructors "

  Public Sub New()

    MyBase.New()

  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection)

    MyBase.New(Container)

  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)

    MyBase.New(Container, Row)

  End Sub

  Public Sub New(ByVal Schema As ISchema)

    MyBase.New(Schema)

  End Sub

#Region " Serialization "

  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

    MyBase.New(info, context)

  End Sub

#End Region


#End Region

#Region " Business Methods "

  ''' <summary>
  ''' Each property uses the schema's property name as its Getter and Setter key, so the key strings
  ''' here must match the Name values set in InitializeSchema.
  ''' </summary>
  Public Overridable Property MasterCustomerId() As String Implements IUserDefinedWebPasswordChronicle.MasterCustomerId
    Get
      Return Getter("MasterCustomerId")
    End Get
    Set(ByVal Value As String)
      Setter("MasterCustomerId", Value)
    End Set
  End Property

  Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedWebPasswordChronicle.SubcustomerId
    Get
      Return Getter("SubcustomerId")
    End Get
    Set(ByVal Value As Integer)
      Setter("SubcustomerId", Value)
    End Set
  End Property

  Public Overridable Property Username() As String Implements IUserDefinedWebPasswordChronicle.Username
    Get
      Return Getter("Username")
    End Get
    Set(ByVal Value As String)
      Setter("Username", Value)
    End Set
  End Property

  ''' <summary>
  ''' Holds the auto-numbered last key part described by the collection's schema.
  ''' </summary>
  Public Overridable Property ChronicleId() As Long Implements IUserDefinedWebPasswordChronicle.ChronicleId
    Get
      Return Getter("ChronicleId")
    End Get
    Set(ByVal Value As Long)
      Setter("ChronicleId", Value)
    End Set
  End Property

  Public Overridable Property AddedBy() As String Implements IUserDefinedWebPasswordChronicle.AddedBy
    Get
      Return Getter("AddedBy")
    End Get
    Set(ByVal Value As String)
      Setter("AddedBy", Value)
    End Set
  End Property

  Public Overridable Property AddedOn() As Date Implements IUserDefinedWebPasswordChronicle.AddedOn
    Get
      Return Getter("AddedOn")
    End Get
    Set(ByVal Value As Date)
      Setter("AddedOn", Value)
    End Set
  End Property

  Public Overridable Property ChangedBy() As String Implements IUserDefinedWebPasswordChronicle.ChangedBy
    Get
      Return Getter("ChangedBy")
    End Get
    Set(ByVal Value As String)
      Setter("ChangedBy", Value)
    End Set
  End Property

  Public Overridable Property ChangedOn() As Date Implements IUserDefinedWebPasswordChronicle.ChangedOn
    Get
      Return Getter("ChangedOn")
    End Get
    Set(ByVal Value As Date)
      Setter("ChangedOn", Value)
    End Set
  End Property

  ''' <summary>
  ''' Stored under "ConcurrencyId", matching the required column the collection's schema maps to
  ''' CONCURRENCY_ID.
  ''' </summary>
  Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedWebPasswordChronicle.ConcurrencyId
    Get
      Return Getter("ConcurrencyId")
    End Get
    Set(ByVal Value As Long)
      Setter("ConcurrencyId", Value)
    End Set
  End Property

#End Region

End Class

End Namespace
