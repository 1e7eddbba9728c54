' Maps rows of the USR_MELSALIN_PROJECT_TYPE_PRODUCT table onto a collection class and an item
' class built on the CALNENIX business-object base types. The collection's InitializeClass
' resolves the concrete list and item types through App.GetAPITypeForInterface, and
' InitializeSchema describes every column (name, database column, key position, range or length,
' whether it is required). The item class reads and writes each field by name through the base
' Getter and Setter, so those names must match the schema property names exactly. Callers load
' rows with Fill(ProjectTypeId, ProductId) and add rows through AddNew, which chains CreateNew,
' Add and Item.
Option Strict On
Option Explicit On

Imports CALNENIX
Imports CALNENIX.API.Core
Imports System.Collections.Generic
Imports Enumerations = CALNENIX.Enumerations
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Reflection

Namespace UserDefinedInfo

  ''' <summary>
  ''' Typed collection of project-type/product rows; the interface it implements fixes the item type
  ''' to IUserDefinedMelsalinProjectTypeProduct, and every member only casts or forwards to the base
  ''' collection.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedMelsalinProjectTypeProducts
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedMelsalinProjectTypeProducts


    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor with the signature the .NET serialization runtime calls; it only
    ''' hands the stored data to the base collection.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Keeps a name already given, for example through the Name/ParentObject constructor, and falls
    ''' back to the class name only when the name is empty. InitializeSchema reads
    ''' _ListInterface.FullName, so it relies on this having set _ListInterface first.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedMelsalinProjectTypeProducts"
      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
      Me._ListInterface = GetType(IUserDefinedMelsalinProjectTypeProducts)
      Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
      Me._ItemInterface = GetType(IUserDefinedMelsalinProjectTypeProduct)
      Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
    End Sub

    ''' <summary>
    ''' An index out of range returns Nothing instead of throwing: with three items, Item(3) and
    ''' Item(-1) both give Nothing, while Item(2) gives the last row.
    ''' </summary>
    Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTypeProduct Implements IUserDefinedMelsalinProjectTypeProducts.Item
      Get
        If (nIndex >= 0 And nIndex < Me.Items.Count) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProjectTypeProduct)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Reset clears conditions from any earlier call, so repeated Fill calls do not stack filters.
    ''' Both ids are filtered as text, so Fill(42, 7) adds ProjectTypeId = "42" and ProductId = "7".
    ''' These are the two key columns (KeyPosition 1 and 2 in the schema), and the base Fill then
    ''' loads the matching rows.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal ProjectTypeId As Long, ByVal ProductId As Long) Implements IUserDefinedMelsalinProjectTypeProducts.Fill
      Me.Filter.Reset()
      Me.Filter.Add("ProjectTypeId", CStr(ProjectTypeId))
      Me.Filter.Add("ProductId", CStr(ProductId))
      Me.Fill()
    End Sub

    ''' <summary>
    ''' Returns Count - 1 as the new item's index, treating it as the last entry; after adding to a
    ''' list of three rows, Count is 4 and the result is 3.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinProjectTypeProduct) As Integer Implements IUserDefinedMelsalinProjectTypeProducts.Add
      MyBase.Add(Item)
      Return Me.Count - 1
    End Function

    ''' <summary>
    ''' Creates a row, appends it and reads it back by the index Add returns, so the caller gets the
    ''' same instance that now sits in the collection.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedMelsalinProjectTypeProduct Implements IUserDefinedMelsalinProjectTypeProducts.AddNew
      Return Me.Item(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' The base creates an instance of the mapped item type. Only AddedOn is filled here, with the
    ''' creation time, and the item is not added to the collection until Add is called.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedMelsalinProjectTypeProduct Implements IUserDefinedMelsalinProjectTypeProducts.CreateNew
      Dim NewItem As IUserDefinedMelsalinProjectTypeProduct = CType(MyBase.BaseCreateNew(), IUserDefinedMelsalinProjectTypeProduct)
      NewItem.AddedOn = System.DateTime.Now
      Return NewItem
    End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTypeProduct) Implements IUserDefinedMelsalinProjectTypeProducts.Remove
      MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Builds the single schema for this collection. Each property's Name must equal the string
    ''' that the item class passes to Getter and Setter, and ColumnName is the table column behind
    ''' it. KeyPosition 1 and 2 order the two-part key, and 0 marks every other column.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim Schema As ISchema = New Schema
      Schema.Name = Me._ListInterface.FullName
      Schema.ItemCaption = "Project Type Product"
      Schema.TableName = "USR_MELSALIN_PROJECT_TYPE_PRODUCT"
      Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Dim PropertyInfoProjectTypeId As LongValuePropertyInfo = New LongValuePropertyInfo
      With PropertyInfoProjectTypeId
        .Name = "ProjectTypeId"
        .ColumnName = "PROJECT_TYPE_ID"
        .Type = GetType(Long)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Project Type"
        .Description = "Project Type"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        ' Both key columns and ConcurrencyId accept values from 0 up to 999999999999, with 0 as
        ' the default.
        .MaxValue = 999999999999
      End With
      Schema.Add(PropertyInfoProjectTypeId)

      Dim PropertyInfoProductId As LongValuePropertyInfo = New LongValuePropertyInfo
      With PropertyInfoProductId
        .Name = "ProductId"
        .ColumnName = "PRODUCT_ID"
        .Type = GetType(Long)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Product"
        .Description = "Product"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      Schema.Add(PropertyInfoProductId)

      ' Optional text column, at most 12 characters.
      Dim PropertyInfoSubgroupMasterCustomerId As StringValuePropertyInfo = New StringValuePropertyInfo
      With PropertyInfoSubgroupMasterCustomerId
        .Name = "SubgroupMasterCustomerId"
        .ColumnName = "SUBGROUP_MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Subgroup Master Customer Id"
        .Description = "Subgroup Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        .MaxLength = 12
      End With
      Schema.Add(PropertyInfoSubgroupMasterCustomerId)

      ' Optional integer column limited to the range 0 to 999, with a default of 0.
      Dim PropertyInfoSubgroupSubcustomerId As IntegerValuePropertyInfo = New IntegerValuePropertyInfo
      With PropertyInfoSubgroupSubcustomerId
        .Name = "SubgroupSubcustomerId"
        .ColumnName = "SUBGROUP_SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Subgroup Sub Customer Id"
        .Description = "Subgroup Sub Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      Schema.Add(PropertyInfoSubgroupSubcustomerId)

      ' AddedBy is marked required, but CreateNew does not set it; only AddedOn is filled there.
      Dim PropertyInfoAddedBy As StringValuePropertyInfo = New StringValuePropertyInfo
      With PropertyInfoAddedBy
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        .MaxLength = 20
      End With
      Schema.Add(PropertyInfoAddedBy)

      Dim PropertyInfoAddedOn As DateValuePropertyInfo = New DateValuePropertyInfo
      With PropertyInfoAddedOn
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        ' DateTime.Now is read once, when this schema is built, not each time a row is created,
        ' so CreateNew sets AddedOn to the time each row is created.
        .DefaultValue = System.DateTime.Now
      End With
      Schema.Add(PropertyInfoAddedOn)

      ' The ChangedBy and ChangedOn columns that follow are optional, unlike the required Added
      ' pair above them.
      Dim PropertyInfoChangedBy As StringValuePropertyInfo = New StringValuePropertyInfo
      With PropertyInfoChangedBy
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        .MaxLength = 20
      End With
      Schema.Add(PropertyInfoChangedBy)

      Dim PropertyInfoChangedOn As DateValuePropertyInfo = New DateValuePropertyInfo
      With PropertyInfoChangedOn
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
      End With
      Schema.Add(PropertyInfoChangedOn)

      ' Required, with a default of 0 and the same range as the key columns.
      Dim PropertyInfoConcurrencyId As LongValuePropertyInfo = New LongValuePropertyInfo
      With PropertyInfoConcurrencyId
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(Long)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DataProperty
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      Schema.Add(PropertyInfoConcurrencyId)

      ' Registers the finished schema with the collection; the column descriptions above are
      ' reachable only through it.
      Me.Schemas.Add(Schema)

    End Sub


    ''' <summary>
    ''' Shared, so binding code can get the item columns without a collection instance. It looks for
    ''' a public Shared PropertyDescriptors method on the mapped item type, and FlattenHierarchy
    ''' lets a base class's method count too. If none exists, it falls back to the type's reflected
    ''' properties.
    ''' </summary>
    Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection
      Dim TheType As Type
      Dim Method As MethodInfo

      ' Descriptors come from the type mapped to the item interface, which may be a different
      ' class than UserDefinedMelsalinProjectTypeProduct.
      TheType = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectTypeProduct))

      Method = TheType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.FlattenHierarchy Or BindingFlags.Public)
      If (Method Is Nothing) Then
        Return TypeDescriptor.GetProperties(TheType)
      Else
        Return CType(Method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If
    End Function
  End Class

  ''' <summary>
  ''' One row of the table. Every property holds no field of its own and stores its value in the
  ''' base object by schema property name.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedMelsalinProjectTypeProduct
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedMelsalinProjectTypeProduct


    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes Nothing as the row, the same as the two-argument constructor with no DataRow
    ''' supplied.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Wraps an existing DataRow so that the property getters read that row's values through the
    ''' base object.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

    Public Overridable Property ProjectTypeId() As Long Implements IUserDefinedMelsalinProjectTypeProduct.ProjectTypeId
      Get
        ' Getter returns an Object, and CLng converts it; with Option Strict On, an explicit
        ' conversion like this is required in every getter.
        Return CLng(Me.Getter("ProjectTypeId"))
      End Get
      Set(ByVal Value As Long)
        Me.Setter("ProjectTypeId", Value)
      End Set
    End Property

    Public Overridable Property ProductId() As Long Implements IUserDefinedMelsalinProjectTypeProduct.ProductId
      Get
        Return CLng(Me.Getter("ProductId"))
      End Get
      Set(ByVal Value As Long)
        Me.Setter("ProductId", Value)
      End Set
    End Property

    Public Overridable Property SubgroupMasterCustomerId() As String Implements IUserDefinedMelsalinProjectTypeProduct.SubgroupMasterCustomerId
      Get
        Return CStr(Me.Getter("SubgroupMasterCustomerId"))
      End Get
      Set(ByVal Value As String)
        Me.Setter("SubgroupMasterCustomerId", Value)
      End Set
    End Property

    Public Overridable Property SubgroupSubcustomerId() As Integer Implements IUserDefinedMelsalinProjectTypeProduct.SubgroupSubcustomerId
      Get
        ' CInt converts the stored value; the schema limits this column to 0 through 999.
        Return CInt(Me.Getter("SubgroupSubcustomerId"))
      End Get
      Set(ByVal Value As Integer)
        Me.Setter("SubgroupSubcustomerId", Value)
      End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectTypeProduct.AddedBy
      Get
        Return CStr(Me.Getter("AddedBy"))
      End Get
      Set(ByVal Value As String)
        Me.Setter("AddedBy", Value)
      End Set
    End Property

    Public Overridable Property AddedOn() As DateTime Implements IUserDefinedMelsalinProjectTypeProduct.AddedOn
      Get
        ' CDate converts the stored value to DateTime; CreateNew sets this value for new rows.
        Return CDate(Me.Getter("AddedOn"))
      End Get
      Set(ByVal Value As DateTime)
        Me.Setter("AddedOn", Value)
      End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectTypeProduct.ChangedBy
      Get
        Return CStr(Me.Getter("ChangedBy"))
      End Get
      Set(ByVal Value As String)
        Me.Setter("ChangedBy", Value)
      End Set
    End Property

    Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedMelsalinProjectTypeProduct.ChangedOn
      Get
        Return CDate(Me.Getter("ChangedOn"))
      End Get
      Set(ByVal Value As DateTime)
        Me.Setter("ChangedOn", Value)
      End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectTypeProduct.ConcurrencyId
      Get
        ' Read and written like every other column; the schema marks it required with a default of
        ' 0.
        Return CLng(Me.Getter("ConcurrencyId"))
      End Get
      Set(ByVal Value As Long)
        Me.Setter("ConcurrencyId", Value)
      End Set
    End Property

  End Class
End Namespace
