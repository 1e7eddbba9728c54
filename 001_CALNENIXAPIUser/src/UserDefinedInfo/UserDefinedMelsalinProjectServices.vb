' Defines a collection and item pair for rows of the USR_MELSALIN_PROJECT_SERVICE table, built on
' BusinessObjectCollection and BusinessObject. The collection's InitializeClass records the list
' and item interfaces and resolves their concrete types through App. InitializeSchema describes
' the columns, a two-part key of ProjectId and ServiceCode, and a child list of project activities
' linked by that same key. Callers load rows with Fill, which turns the key values into filter
' entries, and create rows through CreateNew or AddNew. Each item reads and writes its values by
' schema property name through Getter and Setter, so those names must match the schema exactly.
Imports System
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

#Region "Collection Class"

  <Serializable()> _
  Public Class UserDefinedMelsalinProjectServices
    Inherits BusinessObjectCollection
    Implements IUserDefinedMelsalinProjectServices

#Region "Constructors"

    Public Sub New()
      ' Default constructor
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor that goes with the Serializable attribute; it hands the stored
    ''' state straight to the base collection.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region ' Constructors

#Region "Class Initialization and Schema"

    'Initialize Schema Information
    Protected Overrides Sub InitializeClass()
      ' If Name has not been initialized by subclasses then use class name.
      If Me.Name.Length = 0 Then
        ' The name is set only when it is still empty, so a subclass that assigned its own Name
        ' first keeps it.
        Me.Name = "UserDefinedMelsalinProjectServices"
      End If
      CALNENIXNamespace = CType(33, NamespaceEnum)
      ' InitializeSchema names its schema after _ListInterface.FullName, so it relies on this
      ' field having been set here.
      _ListInterface = GetType(IUserDefinedMelsalinProjectServices)
      ' Concrete types are looked up from the interfaces at run time rather than fixed here, so
      ' App decides which classes back the list and its items.
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedMelsalinProjectService)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#End Region ' Class Initialization and Schema

#Region "Accessor Methods"

    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectService Implements IUserDefinedMelsalinProjectServices.Item
      Get
        ' Any index outside 0 to Count - 1 yields Nothing instead of an exception; with three
        ' items, both -1 and 3 return Nothing.
        If nIndex >= 0 And nIndex < MyBase.Items.Count Then
          Return DirectCast(MyBase.Item(nIndex), IUserDefinedMelsalinProjectService)
        Else
          Return Nothing
        End If
      End Get
    End Property

#End Region ' Accessor Methods

#Region "Public Methods"

    'Fill Method
    Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, ByVal ServiceCode As String) Implements IUserDefinedMelsalinProjectServices.Fill
      ' Reset clears earlier conditions first, so a second Fill on the same collection filters
      ' only by the new key and not by leftovers from the last call.
      MyBase.Filter.Reset()
      ' The numeric key goes into the filter as text, so ProjectId 42 becomes "42"; the two names
      ' match the schema's key properties ProjectId and ServiceCode.
      MyBase.Filter.Add("ProjectId", CStr(ProjectId))
      MyBase.Filter.Add("ServiceCode", ServiceCode)
      ' Calls the parameterless Fill only after both filter entries are in place.
      Me.Fill()
    End Sub

    'Add Method
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectService) As Integer Implements IUserDefinedMelsalinProjectServices.Add
      MyBase.Add(Item)
      ' The returned index is taken as the last position, so adding to a collection of two items
      ' gives Count 3 and returns 2; AddNew depends on this value to fetch the item back.
      Return MyBase.Count - 1
    End Function

    'AddNew method
    Public Overridable Function AddNew() As IUserDefinedMelsalinProjectService Implements IUserDefinedMelsalinProjectServices.AddNew
      ' Creates and stamps the item, appends it, then reads it back through the bounds-checked
      ' indexer using the index that Add returned.
      Return Me.Item(Me.Add(Me.CreateNew()))
    End Function

    'CreateNew method
    Public Function CreateNew() As IUserDefinedMelsalinProjectService Implements IUserDefinedMelsalinProjectServices.CreateNew
      ' DirectCast throws InvalidCastException if the base creates an object that does not
      ' implement the item interface.
      Dim oItem As IUserDefinedMelsalinProjectService = DirectCast(MyBase.BaseCreateNew(), IUserDefinedMelsalinProjectService)
      ' The schema default for AddedOn is captured once when the schema is built, so this
      ' assignment gives each new item its own creation time.
      oItem.AddedOn = Date.Now
      Return oItem
    End Function

    ' Remove method
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinProjectService) Implements IUserDefinedMelsalinProjectServices.Remove
      MyBase.Remove(Item)
    End Sub

#End Region ' Public Methods

#Region "Schema"

    Protected Overrides Sub InitializeSchema()
      Dim oAddedBy As StringValuePropertyInfo
      Dim oAddedOn As DateValuePropertyInfo
      Dim oChangedBy As StringValuePropertyInfo
      Dim oChangedOn As DateValuePropertyInfo
      Dim oConcurrencyId As LongValuePropertyInfo
      ' One schema object collects every property below and is registered at the end through
      ' Schemas.Add.
      Dim oSchema As ISchema = New CALNENIX.API.Core.Schema()
      oSchema.Name = _ListInterface.FullName
      oSchema.ItemCaption = "Project Services"
      oSchema.TableName = "USR_MELSALIN_PROJECT_SERVICE"
      oSchema.DatabaseObjectType = CType(0, DatabaseObjectTypeEnum)
      Dim oProjectId As New LongValuePropertyInfo()
      Dim oServiceCode As StringValuePropertyInfo
      Dim oActivities As ListPropertyInfo

      With oProjectId
        .Name = "ProjectId"
        .ColumnName = "PROJECT_ID"
        .Type = GetType(Long)
        .PropertyType = CType(0, PropertyTypeEnum)
        .Caption = "Project Id"
        .Description = "Project Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' KeyPosition 1 here and 2 on ServiceCode form a composite key in that order; every other
        ' value property uses 0 and is not part of the key.
        .KeyPosition = 1
        .AccessModifier = CType(1, AccessModifiers)
        .DefaultValue = 0
        .MinValue = 0L
        ' The same 0 to 999999999999 range, twelve digits at most, is applied to ConcurrencyId
        ' further down.
        .MaxValue = 999999999999L
      End With
      oSchema.Add(oProjectId)

      oServiceCode = New StringValuePropertyInfo()
      With oServiceCode
        .Name = "ServiceCode"
        .ColumnName = "SERVICE_CODE"
        .Type = GetType(String)
        .PropertyType = CType(0, PropertyTypeEnum)
        .Caption = "Service Code"
        .Description = "Service Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = CType(1, AccessModifiers)
        ' Service codes longer than 24 characters fall outside this limit.
        .MaxLength = 24
      End With
      oSchema.Add(oServiceCode)

      oAddedBy = New StringValuePropertyInfo()
      With oAddedBy
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = CType(0, PropertyTypeEnum)
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CType(1, AccessModifiers)
        .MaxLength = 20
      End With
      oSchema.Add(oAddedBy)

      oAddedOn = New DateValuePropertyInfo()
      With oAddedOn
        .Name = "AddedOn"
        ' ADDOPER, ADDDATE, MODOPER and MODDATE are the column names that differ most from their
        ' property names, so the Name and ColumnName pairs must be kept together when edited.
        .ColumnName = "ADDDATE"
        .Type = GetType(Date)
        .PropertyType = CType(0, PropertyTypeEnum)
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CType(1, AccessModifiers)
        ' Date.Now is read once, here, while the schema is built, so CreateNew sets AddedOn to
        ' the time each row is created.
        .DefaultValue = Date.Now
      End With
      oSchema.Add(oAddedOn)

      oChangedBy = New StringValuePropertyInfo()
      With oChangedBy
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = CType(0, PropertyTypeEnum)
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CType(1, AccessModifiers)
        .MaxLength = 20
      End With
      oSchema.Add(oChangedBy)

      oChangedOn = New DateValuePropertyInfo()
      With oChangedOn
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(Date)
        .PropertyType = CType(0, PropertyTypeEnum)
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        ' ChangedBy and ChangedOn are the only optional value properties, so a row that has never
        ' been modified can leave them empty.
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CType(1, AccessModifiers)
      End With
      oSchema.Add(oChangedOn)

      oConcurrencyId = New LongValuePropertyInfo()
      With oConcurrencyId
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(Long)
        .PropertyType = CType(0, PropertyTypeEnum)
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CType(1, AccessModifiers)
        .DefaultValue = 0
        .MinValue = 0L
        .MaxValue = 999999999999L
      End With
      oSchema.Add(oConcurrencyId)

      oActivities = New ListPropertyInfo()
      With oActivities
        .Name = "UserDefinedMelsalinProjectActivities"
        .Type = GetType(IUserDefinedMelsalinProjectActivities)
        .PropertyType = CType(3, PropertyTypeEnum)
        .IsValueType = False
        ' The child collection is located by its interface, and the two pairs below link it on the
        ' same ProjectId and ServiceCode key that Fill filters by.
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectActivities)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, CType(4, ValuePropogationFlags)))
        .Relationship.Add(New RelationshipPair("ServiceCode", "ServiceCode", True, CType(4, ValuePropogationFlags)))
        .Relationship.RelationshipType = CType(0, RelationshipTypeEnum)
        .AccessModifier = CType(1, AccessModifiers)
      End With
      oSchema.Add(oActivities)

      Schemas.Add(oSchema)
    End Sub

    Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim oMethod As MethodInfo
      Dim oType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectService))
      ' FlattenHierarchy lets an inherited public static PropertyDescriptors method on a base
      ' class be found as well as one declared on the item type.
      oMethod = oType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
      If oMethod Is Nothing Then
        ' With no such method, the descriptors fall back to the standard component-model
        ' reflection of the concrete item type.
        Return TypeDescriptor.GetProperties(oType)
      Else
        ' The static method is invoked with no target and no arguments, and its result must be a
        ' PropertyDescriptorCollection or DirectCast throws.
        Return DirectCast(oMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
    End Function

#End Region ' Schema

  End Class

#End Region ' Collection Class

#Region "Item Class"

  <Serializable()> _
  Public Class UserDefinedMelsalinProjectService
    Inherits BusinessObject
    Implements IUserDefinedMelsalinProjectService

#Region "Constructors"

    Public Sub New()
      ' Default constructor
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
      ' Passing Nothing cast to DataRow selects the base constructor that takes a container and a
      ' row, leaving the item with no row yet.
      MyBase.New(Container, CType(Nothing, DataRow))
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region ' Constructors

#Region "Accessors"

    Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinProjectService.ProjectId
      Get
        ' Each accessor passes the schema property name as a string, so renaming a property in the
        ' schema without changing this string breaks the lookup.
        Return CType(Getter("ProjectId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ProjectId", Value)
      End Set
    End Property

    Public Overridable Property ServiceCode() As String Implements IUserDefinedMelsalinProjectService.ServiceCode
      Get
        Return CType(Getter("ServiceCode"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ServiceCode", Value)
      End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectService.AddedBy
      Get
        Return CType(Getter("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinProjectService.AddedOn
      Get
        Return CType(Getter("AddedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectService.ChangedBy
      Get
        Return CType(Getter("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinProjectService.ChangedOn
      Get
        Return CType(Getter("ChangedOn"), Date)
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectService.ConcurrencyId
      Get
        Return CType(Getter("ConcurrencyId"), Long)
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property

    ''' <summary>
    ''' Bindable marks the child list for data binding; with no Implements clause, it is reachable
    ''' only through the concrete class and not through the item interface.
    ''' </summary>
    <Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedMelsalinProjectActivities() As IUserDefinedMelsalinProjectActivities
      Get
        ' The value comes through Getter under the ListPropertyInfo name from the schema, so the
        ' child activities are supplied by the base object rather than held in a field here.
        Return CType(Getter("UserDefinedMelsalinProjectActivities"), IUserDefinedMelsalinProjectActivities)
      End Get
    End Property

#End Region ' Accessors

  End Class

#End Region ' UserDefinedMelsalinProjectService Item Class

End Namespace
