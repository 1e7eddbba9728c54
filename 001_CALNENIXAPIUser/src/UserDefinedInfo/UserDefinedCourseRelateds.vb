' Defines a collection and item pair of business objects for rows of the USR_COURSE_RELATED table,
' each linking an organization, organization unit and course code to a related category and
' subcategory code. The collection builds the table schema and resolves its concrete list and item
' types from their interfaces at initialization. It loads rows by putting all five key values into
' its Filter before calling the base Fill. New items come from CreateNew, which stamps AddedOn,
' while AddNew appends them and reads them back by index. Each item property reads and writes
' through the base Getter and Setter by schema property name, so those names must match the schema
' entries exactly.
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
#Region "Collection Class"
''' <summary>
''' Serializable goes together with the SerializationInfo constructor below, which lets the base
''' rebuild the collection when it is deserialized.
''' </summary>
<System.Serializable()> _
Public Class UserDefinedCourseRelateds
  Inherits Core.BusinessObjectCollection
  Implements IUserDefinedCourseRelateds

#Region " Constructors "

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub
  Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region " Private/Protected "

  Protected Overrides Sub InitializeClass()

    ' A name that is already set is kept, and only an empty one is replaced by the default.
    If Me.Name.Length = 0 Then
      Me.Name = "UserDefinedCourseRelateds"
    End If

    Me.CALNENIXNamespace = 33

    ' The list and item types are not named directly but looked up from their interfaces, so the
    ' base works with whatever types GetAPITypeForInterface returns.
    MyBase._ListInterface = GetType(IUserDefinedCourseRelateds)
    MyBase._ListType = [Global].App.GetAPITypeForInterface(MyBase._ListInterface)

    MyBase._ItemInterface = GetType(IUserDefinedCourseRelated)
    MyBase._ItemType = [Global].App.GetAPITypeForInterface(MyBase._ItemInterface)
  End Sub

#End Region

#Region " Public Shared Functions "

  Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseRelated Implements IUserDefinedCourseRelateds.Item
    Get
      ' An index out of range gives Nothing instead of an exception, so on a three-item collection
      ' both 3 and -1 return Nothing; Shadows hides the base Item so callers get the typed
      ' interface.
      If nIndex >= 0 And nIndex < Me.Items.Count Then
        Return MyBase.Item(nIndex)
      Else
        Return Nothing
      End If
    End Get
  End Property
  Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal RelatedCategory As String, ByVal RelatedSubCategory As String) Implements IUserDefinedCourseRelateds.Fill
    ' Reset runs first so filters from an earlier Fill do not carry over; the five filter names
    ' match schema property names, and the parameterless Fill then loads the matching rows.
    Filter.Reset()
    Filter.Add("OrganizationId", OrganizationId)
    Filter.Add("OrganizationUnitId", OrganizationUnitId)
    Filter.Add("CourseCode", CourseCode)
    Filter.Add("RelatedCategory", RelatedCategory)
    Filter.Add("RelatedSubCategory", RelatedSubCategory)
    Fill()

  End Sub

  Public Overridable Function Add(ByVal Item As IUserDefinedCourseRelated) As Integer Implements IUserDefinedCourseRelateds.Add
    MyBase.Add(Item)
    ' Count - 1 is the position of the item just appended, for example 0 after adding to an empty
    ' collection; AddNew relies on this to find the item again.
    Return Me.Count - 1
  End Function

  Public Overridable Function AddNew() As IUserDefinedCourseRelated Implements IUserDefinedCourseRelateds.AddNew
    ' The order matters: CreateNew builds the item, Add appends it and returns its index, and the
    ' indexer fetches it back as the typed interface.
    Return Me(Add(CreateNew()))
  End Function

  Public Function CreateNew() As IUserDefinedCourseRelated Implements IUserDefinedCourseRelateds.CreateNew
    Dim oItem As IUserDefinedCourseRelated = MyBase.BaseCreateNew()
    ' Date.Now is read here, when the item is created, and overwrites whatever AddedOn default the
    ' schema supplied.
    oItem.AddedOn = Date.Now
    Return oItem
  End Function

  Public Overridable Sub Remove(ByVal Item As IUserDefinedCourseRelated) Implements IUserDefinedCourseRelateds.Remove
    MyBase.Remove(Item)
  End Sub

  Protected Overrides Sub InitializeSchema()


    ' Initializes and fills the Schema object of the business object  
    Dim Schema As Core.ISchema = New Core.Schema
    ' The schema is named after the list interface's full name, which ties it to the type resolved
    ' in InitializeClass.
    Schema.Name = _ListInterface.FullName
    Schema.ItemCaption = "Course Related"
    Schema.TableName = "USR_COURSE_RELATED"
    Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table

    Dim propInfoOwner As Core.StringValuePropertyInfo
    propInfoOwner = New Core.StringValuePropertyInfo
    With propInfoOwner
      .Name = "OrganizationId"
      .ColumnName = "ORG_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Normal
      .Caption = "Org Id"
      .Description = "Org Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' KeyPosition 1 to 5 on OrganizationId, OrganizationUnitId, CourseCode, RelatedCategory and
      ' RelatedSubCategory gives the composite key and its column order; the audit and concurrency
      ' columns use 0.
      .KeyPosition = 1
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      ' Both organization columns allow 8000 characters, while CourseCode below is limited to 24
      ' and the operator columns to 20.
      .MaxLength = 8000

    End With
    schema.Add(propInfoOwner)

    Dim propInfoOrganizationUnitId As Core.StringValuePropertyInfo
    propInfoOrganizationUnitId = New Core.StringValuePropertyInfo
    With propInfoOrganizationUnitId
      .Name = "OrganizationUnitId"
      .ColumnName = "ORG_UNIT_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Normal
      .Caption = "Org Unit Id"
      .Description = "Org Unit Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      .MaxLength = 8000

    End With
    schema.Add(propInfoOrganizationUnitId)

    Dim propInfoCourseCode As Core.StringValuePropertyInfo
    propInfoCourseCode = New Core.StringValuePropertyInfo
    With propInfoCourseCode
      .Name = "CourseCode"
      .ColumnName = "COURSE_CODE"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Normal
      .Caption = "Course Code"
      .Description = "Course Code"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 3
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      .MaxLength = 24

    End With
    schema.Add(propInfoCourseCode)

    Dim propInfoRelatedCategory As Core.CodePropertyInfo
    propInfoRelatedCategory = New Core.CodePropertyInfo
    With propInfoRelatedCategory
      .Name = "RelatedCategory"
      .ColumnName = "RELATED_CATEGORY"
      .Type = GetType(Core.AppCode)
      .PropertyType = Enumerations.PropertyTypeEnum.Code
      .Caption = "Related Category"
      .Description = "Related Category"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 4
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      ' Category codes are drawn from the USR subsystem's RELATED_SVCS code type.
      .Parameters.Add(New Core.CodeParameter("Subsystem", "USR", False))
      .Parameters.Add(New Core.CodeParameter("Type", "RELATED_SVCS", False))

    End With
    schema.Add(propInfoRelatedCategory)

    Dim propInfoRelatedSubCategory As Core.CodePropertyInfo
    propInfoRelatedSubCategory = New Core.CodePropertyInfo
    With propInfoRelatedSubCategory
      .Name = "RelatedSubCategory"
      .ColumnName = "RELATED_SUBCATEGORY"
      .Type = GetType(Core.AppSubcode)
      .PropertyType = Enumerations.PropertyTypeEnum.Code
      .Caption = "Related Subcategory"
      .Description = "Related Subcategory"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 5
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      .Parameters.Add(New Core.CodeParameter("Subsystem", "USR", False))
      .Parameters.Add(New Core.CodeParameter("Type", "RELATED_SVCS", False))
      ' The subcategory has the same Subsystem and Type parameters as the category, plus a Code
      ' parameter naming the RELATED_CATEGORY column, and that is the only parameter here flagged
      ' True.
      .Parameters.Add(New Core.CodeParameter("Code", "RELATED_CATEGORY", True))

    End With
    schema.Add(propInfoRelatedSubCategory)


    Dim propInfoAddedBy As Core.StringValuePropertyInfo
    propInfoAddedBy = New Core.StringValuePropertyInfo
    With propInfoAddedBy
      .Name = "AddedBy"
      .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Normal
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      ' AddedBy and AddedOn are required, but ChangedBy and ChangedOn below are not, so a row may
      ' carry no modification details.
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      .MaxLength = 20
    End With
    schema.Add(propInfoAddedBy)

    ' Added On
    Dim propInfoAddedOn As Core.DateValuePropertyInfo
    propInfoAddedOn = New Core.DateValuePropertyInfo
    With propInfoAddedOn
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date)
      .PropertyType = Enumerations.PropertyTypeEnum.Normal
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      ' Date.Now is read once, when the schema is built, so CreateNew sets AddedOn to the time
      ' each record is created.
      .DefaultValue = Date.Now
    End With
    schema.Add(propInfoAddedOn)

    ' Changed By
    Dim propInfoChangedBy As Core.StringValuePropertyInfo
    propInfoChangedBy = New Core.StringValuePropertyInfo
    With propInfoChangedBy
      .Name = "ChangedBy"
      .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Normal
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      .MaxLength = 20
    End With
    schema.Add(propInfoChangedBy)

    ' Changed On
    Dim propInfoChangedOn As Core.DateValuePropertyInfo
    propInfoChangedOn = New Core.DateValuePropertyInfo
    With propInfoChangedOn
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date)
      .PropertyType = Enumerations.PropertyTypeEnum.Normal
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
    End With
    schema.Add(propInfoChangedOn)

    ' Concurrency ID
    Dim propInfoConcurrencyID As Core.LongValuePropertyInfo
    propInfoConcurrencyID = New Core.LongValuePropertyInfo
    With propInfoConcurrencyID
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.Normal
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ImmediateParent
      ' ConcurrencyId starts at 0 and must stay between 0 and 999999999999, a twelve-digit maximum
      ' that fits easily in a Long.
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    schema.Add(propInfoConcurrencyID)

    ' Visual Basic ignores case, so schema and Schema are the same local; adding it to Schemas
    ' registers everything built above with the collection.
    Schemas.Add(schema)

    Return
  End Sub

  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim oMethod As System.Reflection.MethodInfo
    Dim oType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCourseRelated))
    ' The public static PropertyDescriptors method is looked up on the resolved item type, with
    ' FlattenHierarchy so that one inherited from a base class is also found.
    oMethod = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
    If oMethod Is Nothing Then
      ' If the item type has no such method, the descriptors come from the standard TypeDescriptor
      ' view of that type's properties.
      Return System.ComponentModel.TypeDescriptor.GetProperties(oType)
    Else
      Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End If
  End Function
#End Region

End Class


#End Region

#Region "Item Class"
<System.Serializable()> _
Public Class UserDefinedCourseRelated
  Inherits Core.BusinessObject
  Implements IUserDefinedCourseRelated

#Region " Constructors "

  Public Sub New()
    MyBase.new()
  End Sub


  Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
    ' The CType of Nothing to DataRow selects the Container and Row constructor overload, creating
    ' an item in the container without a backing row.
    MyBase.new(Container, CType(Nothing, DataRow))
  End Sub

  Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As Core.ISchema)
    MyBase.New(Schema)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub


#End Region

#Region " Object Properties "

  Public Overridable Property OrganizationId() As String Implements IUserDefinedCourseRelated.OrganizationId
    Get
      ' Each property passes its schema property name to Getter or Setter, so renaming a schema
      ' entry without changing the matching string here breaks that property.
      Return CStr(Getter("OrganizationId"))
    End Get
    Set(ByVal Value As String)
      Setter("OrganizationId", Value)
    End Set
  End Property

  Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedCourseRelated.OrganizationUnitId
    Get
      Return CStr(Getter("OrganizationUnitId"))
    End Get
    Set(ByVal Value As String)
      Setter("OrganizationUnitId", Value)
    End Set
  End Property

  Public Overridable Property CourseCode() As String Implements IUserDefinedCourseRelated.CourseCode
    Get
      Return CStr(Getter("CourseCode"))
    End Get
    Set(ByVal Value As String)
      Setter("CourseCode", Value)
    End Set
  End Property

  Public Overridable Property RelatedCategory() As Core.ICode Implements IUserDefinedCourseRelated.RelatedCategory
    Get
      Return CType(Getter("RelatedCategory"), Core.ICode)
    End Get
    Set(ByVal Value As Core.ICode)
      Setter("RelatedCategory", Value)
    End Set
  End Property

  Public Overridable Property RelatedCategoryString() As String Implements IUserDefinedCourseRelated.RelatedCategoryString
    Get
      Dim oCode As Core.ICode = CType(Getter("RelatedCategory"), Core.ICode)
      ' With no code object stored, the string form is String.Empty rather than Nothing.
      If oCode Is Nothing Then
        Return String.Empty
      End If
      Return oCode.Code
    End Get
    Set(ByVal Value As String)
      ' The new value is looked up in the List of the current RelatedCategory, so this setter
      ' needs RelatedCategory to already hold a code object.
      Me.RelatedCategory = Me.RelatedCategory.List(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property RelatedSubCategory() As Core.ICode Implements IUserDefinedCourseRelated.RelatedSubCategory
    Get
      Return CType(Getter("RelatedSubCategory"), Core.ICode)
    End Get
    Set(ByVal Value As Core.ICode)
      Setter("RelatedSubCategory", Value)
    End Set
  End Property

  Public Overridable Property RelatedSubCategoryString() As String Implements IUserDefinedCourseRelated.RelatedSubCategoryString
    Get
      Dim oCode As Core.ICode = CType(Getter("RelatedSubCategory"), Core.ICode)
      If oCode Is Nothing Then
        Return String.Empty
      End If
      Return oCode.Code
    End Get
    Set(ByVal Value As String)
      ' This looks the value up in the current subcategory's own List, so RelatedSubCategory must
      ' already hold a code object before the string form can be set.
      Me.RelatedSubCategory = Me.RelatedSubCategory.List(Value).ToCodeObject
    End Set
  End Property

  ' AddedBy
  Public Overridable Property AddedBy() As String Implements IUserDefinedCourseRelated.AddedBy
    Get
      Return CStr(Getter("AddedBy"))
    End Get
    Set(ByVal Value As String)
      Setter("AddedBy", Value)
    End Set
  End Property

  ' AddedOn
  Public Overridable Property AddedOn() As Date Implements IUserDefinedCourseRelated.AddedOn
    Get
      Return CDate(Getter("AddedOn"))
    End Get
    Set(ByVal Value As Date)
      Setter("AddedOn", Value)
    End Set
  End Property

  ' ChangedBy
  Public Overridable Property ChangedBy() As String Implements IUserDefinedCourseRelated.ChangedBy
    Get
      Return CStr(Getter("ChangedBy"))
    End Get
    Set(ByVal Value As String)
      Setter("ChangedBy", Value)
    End Set
  End Property

  ' ChangedOn
  Public Overridable Property ChangedOn() As Date Implements IUserDefinedCourseRelated.ChangedOn
    Get
      ' ChangedOn is optional in the schema; if Getter returns Nothing, CDate gives Date's default
      ' value instead of an empty date.
      Return CDate(Getter("ChangedOn"))
    End Get
    Set(ByVal Value As Date)
      Setter("ChangedOn", Value)
    End Set
  End Property

  ' ConcurrencyID
  Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCourseRelated.ConcurrencyId
    Get
      ' CLng turns a Nothing value into 0, which matches the schema default for ConcurrencyId.
      Return CLng(Getter("ConcurrencyId"))
    End Get
    Set(ByVal Value As Long)
      Setter("ConcurrencyId", Value)
    End Set
  End Property

#End Region

End Class
#End Region
End Namespace
