' Defines a collection of sales reps and its item type on top of the schema-driven
' BusinessObjectCollection and BusinessObject bases. The collection's InitializeClass sets its
' name, namespace and interface and concrete types. InitializeSchema then maps each item property
' to a column of the USR_SALES_REP table, plus a child list of goals joined on RepId. The items
' keep no fields of their own: every property reads and writes through Getter and Setter by schema
' property name, so those strings must match the schema names exactly. Fill loads reps, while
' AddNew and CreateNew create them.
Option Explicit On
Option Strict On

Imports System
Imports System.ComponentModel
Imports CALNENIX.API.Core

Imports CALNENIX.API.Generated

Namespace UserDefinedInfo

''' <summary>
''' Typed collection of sales reps; the base class does the loading and storage, and this class
''' supplies the schema and the typed access.
''' </summary>
<Serializable()> _
Public Class UserDefinedSalesReps
  Inherits BusinessObjectCollection
  Implements IUserDefinedSalesReps
  Public Sub New()
    MyBase.New()
  End Sub
  
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub
   
  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub
  
  ''' <summary>
  ''' Hands the serialized state to the base's matching constructor, so a collection can be rebuilt
  ''' during deserialization.
  ''' </summary>
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                    ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub
        
  ''' <summary>
  ''' Returns Nothing for an out-of-range index instead of throwing; with three items, indexes 3 and
  ''' -1 both give Nothing. And evaluates both bounds, but the result is the same as a short-circuit
  ''' test.
  ''' </summary>
  Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSalesRep Implements IUserDefinedSalesReps.Item
    Get
      If nIndex >= 0 And nIndex < Items.Count Then
        Return CType(MyBase.Item(nIndex), IUserDefinedSalesRep)
      End If
      Return Nothing
    End Get
  End Property

  ''' <summary>
  ''' Sets the identity and type data that the rest of the class relies on; InitializeSchema reads
  ''' _ListInterface.FullName, so these fields must be set before the schema is built.
  ''' </summary>
  Protected Overrides Sub InitializeClass()
    ' A name already supplied through the (Name, ParentObject) constructor is kept; only an empty
    ' name gets the default.
    If Name.Length = 0 Then
      Name = "UserDefinedSalesReps"
    End If
    CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
    _ListInterface = GetType(IUserDefinedSalesReps)
    ' Resolves the concrete list and item classes from their interfaces through the application,
    ' so the interface fields must be assigned before each lookup.
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedSalesRep)
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
  End Sub
  
  ''' <summary>
  ''' Builds one schema describing every persisted item property and the goals child list, then
  ''' registers it in Schemas. Each property Name must match the string passed to Getter and Setter
  ''' in UserDefinedSalesRep.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim m_Schema As ISchema = New Schema
    m_Schema.Name = _ListInterface.FullName
    m_Schema.ItemCaption = "Sales Rep"
    m_Schema.TableName = "USR_SALES_REP"
    m_Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    
    Dim sProperty As StringValuePropertyInfo
    Dim bProperty As BooleanValuePropertyInfo
    Dim dProperty As DateValuePropertyInfo
    Dim lProperty As LongValuePropertyInfo
    Dim cProperty As CodePropertyInfo
    Dim pProperty As ListPropertyInfo
    
    'RepId 
    sProperty = New StringValuePropertyInfo
    With sProperty
      .Name = "RepId"
      .ColumnName = "REP_ID"
      .Type = GetType(String) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Rep Id"
      .Description = "Rep Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False 
      ' RepId is the only property with a nonzero KeyPosition, so it alone forms the key; every
      ' other column uses 0.
      .KeyPosition = 1
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      .MaxLength = 20
    End With
    m_Schema.PropertyInfoList.Add(sProperty)
    
    'RepName 
    sProperty = New StringValuePropertyInfo
    With sProperty
      .Name = "RepName"
      .ColumnName = "REP_NAME"
      .Type = GetType(String) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Rep Name"
      .Description = "Rep Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      .MaxLength = 80
    End With
    m_Schema.PropertyInfoList.Add(sProperty)
    
    'Region 
    cProperty = New CodePropertyInfo
    With cProperty
      .Name = "Region"
      .ColumnName = "REGION"
      .Type = GetType(AppCode)
      .PropertyType = Enumerations.PropertyTypeEnum.Code
      .Caption = "Region"
      .Description = "Region"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      ' These two parameters select which code list (subsystem USR, type REGION) supplies valid
      ' Region values.
      .Parameters.Add(New CodeParameter("Subsystem", "USR"))
      .Parameters.Add(New CodeParameter("Type", "REGION"))
    End With
    m_Schema.PropertyInfoList.Add(cProperty)
    
    'ManagerId 
    sProperty = New StringValuePropertyInfo
    With sProperty
      .Name = "ManagerId"
      .ColumnName = "MANAGER_ID"
      .Type = GetType(String) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Manager Id"
      .Description = "Manager Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      .MaxLength = 20
    End With
    m_Schema.PropertyInfoList.Add(sProperty)
    
    'ManagerName 
    sProperty = New StringValuePropertyInfo
    With sProperty
      .Name = "ManagerName"
      .ColumnName = "MANAGER_NAME"
      .Type = GetType(String) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Manager Name"
      .Description = "Manager Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      .MaxLength = 80
    End With
    m_Schema.PropertyInfoList.Add(sProperty)
    
    'Active 
    bProperty = New BooleanValuePropertyInfo
    With bProperty
      .Name = "Active"
      .ColumnName = "ACTIVE"
      .Type = GetType(Boolean) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Active"
      .Description = "Active"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      ' Active starts as False unless a value is set; ChangedOn and ChangedBy get no default at
      ' all.
      .DefaultValue = False
    End With
    m_Schema.PropertyInfoList.Add(bProperty)
    'AddedBy 
    sProperty = New StringValuePropertyInfo
    With sProperty
      .Name = "AddedBy"
      .ColumnName = "ADDOPER"
      .Type = GetType(String) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      .MaxLength = 20
    End With
    m_Schema.PropertyInfoList.Add(sProperty)
    'AddedOn 
    dProperty = New DateValuePropertyInfo
    With dProperty
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      ' Date.Now is read once, when the schema is built, so CreateNew sets AddedOn to each new
      ' record's own creation time.
      .DefaultValue = Date.Now
    End With
    m_Schema.PropertyInfoList.Add(dProperty)
    'ChangedBy 
    sProperty = New StringValuePropertyInfo
    With sProperty
      .Name = "ChangedBy"
      .ColumnName = "MODOPER"
      .Type = GetType(String) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      .MaxLength = 20
    End With
    m_Schema.PropertyInfoList.Add(sProperty)
    'ChangedOn 
    dProperty = New DateValuePropertyInfo
    With dProperty
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
    End With
    m_Schema.PropertyInfoList.Add(dProperty)
    'ConcurrencyId 
    lProperty = New LongValuePropertyInfo
    With lProperty
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      .Type = GetType(Long) 
      .PropertyType = Enumerations.PropertyTypeEnum.Value
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False 
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      ' ConcurrencyId starts at 0 and is bounded to 0 through a twelve-digit maximum, which fits
      ' easily within Long.
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    m_Schema.PropertyInfoList.Add(lProperty)
    pProperty = New ListPropertyInfo
    
    'UserDefinedGoales 
    With pProperty
      .Name = "UserDefinedGoales"
      .Type = GetType(IUserDefinedGoales)
      .PropertyType = Enumerations.PropertyTypeEnum.List
      .IsValueType = False
      .Relationship.TargetCollectionInterface = GetType(IUserDefinedGoales)
      .Relationship.MinOccurs = 0
      .Relationship.MaxOccurs = 0
      ' Links each rep's RepId to the goals' RepId, with Forward propagation flagged for the
      ' value; as a Children relationship, the goals list hangs off each rep.
      .Relationship.Add(New RelationshipPair("RepId", "RepId", True, Enumerations.ValuePropogationFlags.Forward))
      .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Children
      .AccessModifier = Enumerations.AccessModifiers.ReadOnly
    End With
    m_Schema.PropertyInfoList.Add(pProperty)
    ' The schema takes effect only once it is added here; properties built above but not added to
    ' PropertyInfoList are not part of it.
    Schemas.Add(m_Schema)
    
  End Sub
  
  ''' <summary>
  ''' Loads reps matching one RepId by replacing any earlier filter criteria with a single RepId
  ''' condition, then running the base parameterless Fill.
  ''' </summary>
  Public Overridable Overloads Sub Fill(ByVal RepId As String) Implements IUserDefinedSalesReps.Fill
    ' Without the reset, conditions left from an earlier Fill would be combined with this one.
    Filter.Reset()
    Filter.Add("RepId", RepId)
    Fill()
  End Sub
  
  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSalesRep) As Integer Implements IUserDefinedSalesReps.Add
    MyBase.Add(Item)
    ' The returned index assumes the base appends to the end; with two items already present,
    ' Count becomes 3 and 2 is returned.
    Return Me.Count - 1
  End Function

  ''' <summary>
  ''' Creates an item, appends it, then reads it back by the returned index, so the caller gets the
  ''' same object already placed in the collection.
  ''' </summary>
  Public Overridable Overloads Function AddNew() As IUserDefinedSalesRep Implements IUserDefinedSalesReps.AddNew
    Return Me.Item(Add(CreateNew))
  End Function

  ''' <summary>
  ''' Builds an item through the base factory without adding it to the collection; the caller must
  ''' pass it to Add for it to become a member.
  ''' </summary>
  Public Overloads Function CreateNew() As IUserDefinedSalesRep Implements IUserDefinedSalesReps.CreateNew
    Dim newItem As IUserDefinedSalesRep = CType(MyBase.BaseCreateNew, IUserDefinedSalesRep)
    ' Overrides the schema's AddedOn default, which was captured when the schema was built, with
    ' the current time.
    newItem.AddedOn = Date.Now
    Return newItem
  End Function

  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSalesRep) Implements IUserDefinedSalesReps.Remove
    MyBase.Remove(Item)
  End Sub
  
  ''' <summary>
  ''' Gives data-binding property descriptors for the concrete item type, whichever class the
  ''' application maps the interface to.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
    Dim o_Type As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSalesRep))
	' Looks for a public static PropertyDescriptors method on the item type, including inherited
	' ones through FlattenHierarchy.
	Dim mi_method As System.Reflection.MethodInfo = o_Type.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
	' If the item type has no such method, the standard TypeDescriptor reflection over the type is
	' used instead.
	If mi_method Is Nothing Then
		return TypeDescriptor.GetProperties(o_Type)
	Else
		' Invokes the static method with no target and no arguments, and casts its result.
		return CType(mi_method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
	End If
  End Function

End Class

''' <summary>
''' One sales rep; all its values live in the base object's storage and are reached by schema
''' property name.
''' </summary>
<Serializable()> _
Public Class UserDefinedSalesRep
  Inherits BusinessObject
  Implements IUserDefinedSalesRep
  Public Sub New()
    MyBase.New()
  End Sub
  
  Public Sub New(ByVal Container As IBusinessObjectCollection)
    MyBase.New(Container)
  End Sub
  
  ''' <summary>
  ''' Builds an item over an existing data row, for use when a collection materializes loaded rows.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
    MyBase.New(Container, Row)
  End Sub
  
  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub
  
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                    ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub
  
  Public Overridable Property RepId() As String Implements IUserDefinedSalesRep.RepId
    Get
      ' The schema property name is passed as a string, so renaming a property here without
      ' changing the schema entry breaks the lookup.
      Return CType(Getter("RepId"), String)
    End Get
    Set(ByVal Value As String)
      Setter("RepId", Value)
    End Set
  End Property
  
  Public Overridable Property RepName() As String Implements IUserDefinedSalesRep.RepName
    Get
      Return CType(Getter("RepName"), String)
    End Get
    Set(ByVal Value As String)
      Setter("RepName", Value)
    End Set
  End Property
  
  Public Overridable Property Region() As ICode Implements IUserDefinedSalesRep.Region
    Get
      Return CType(Getter("Region"), ICode)
    End Get
    Set(ByVal Value As ICode)
      Setter("Region", Value)
    End Set
  End Property
  
  ''' <summary>
  ''' Exposes Region as its plain code string, for callers that work with text rather than ICode
  ''' objects.
  ''' </summary>
  Public Overridable Property RegionString() As String Implements IUserDefinedSalesRep.RegionString
    Get
      Dim cd As ICode = CType(Getter("Region"), ICode)
      ' A rep with no region reads as an empty string instead of Nothing.
      If cd Is Nothing Then Return String.Empty
      Return cd.Code
    End Get
    Set(ByVal Value As String)
      ' Looks Value up in the list reached through the current Region code and stores the matching
      ' code object through the Region setter. This requires Region to be non-Nothing first,
      ' because the list is reached through it.
      Region = Region.List(Value).ToCodeObject
    End Set
  End Property
  
  Public Overridable Property ManagerId() As String Implements IUserDefinedSalesRep.ManagerId
    Get
      Return CType(Getter("ManagerId"), String)
    End Get
    Set(ByVal Value As String)
      Setter("ManagerId", Value)
    End Set
  End Property
  
  Public Overridable Property ManagerName() As String Implements IUserDefinedSalesRep.ManagerName
    Get
      Return CType(Getter("ManagerName"), String)
    End Get
    Set(ByVal Value As String)
      Setter("ManagerName", Value)
    End Set
  End Property
  
  Public Overridable Property Active() As Boolean Implements IUserDefinedSalesRep.Active
    Get
      ' Getter returns an Object; CType converts a Nothing value to False here, and to 0 or the
      ' default date in the Long and DateTime properties.
      Return CType(Getter("Active"), Boolean)
    End Get
    Set(ByVal Value As Boolean)
      Setter("Active", Value)
    End Set
  End Property
  
  Public Overridable Property AddedBy() As String Implements IUserDefinedSalesRep.AddedBy
    Get
      Return CType(Getter("AddedBy"), String)
    End Get
    Set(ByVal Value As String)
      Setter("AddedBy", Value)
    End Set
  End Property
  
  Public Overridable Property AddedOn() As DateTime Implements IUserDefinedSalesRep.AddedOn
    Get
      Return CType(Getter("AddedOn"), DateTime)
    End Get
    Set(ByVal Value As DateTime)
      Setter("AddedOn", Value)
    End Set
  End Property
  
  Public Overridable Property ChangedBy() As String Implements IUserDefinedSalesRep.ChangedBy
    Get
      Return CType(Getter("ChangedBy"), String)
    End Get
    Set(ByVal Value As String)
      Setter("ChangedBy", Value)
    End Set
  End Property
  
  Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedSalesRep.ChangedOn
    Get
      Return CType(Getter("ChangedOn"), DateTime)
    End Get
    Set(ByVal Value As DateTime)
      Setter("ChangedOn", Value)
    End Set
  End Property
  
  Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSalesRep.ConcurrencyId
    Get
      Return CType(Getter("ConcurrencyId"), Long)
    End Get
    Set(ByVal Value As Long)
      Setter("ConcurrencyId", Value)
    End Set
  End Property
  
  ''' <summary>
  ''' Read-only and marked bindable; it returns the child goals list that the schema relates to this
  ''' rep through RepId.
  ''' </summary>
  <Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedGoales() As IUserDefinedGoales
    Get
      Return CType(Getter("UserDefinedGoales"), IUserDefinedGoales)
    End Get
  End Property
  
End Class

End Namespace
