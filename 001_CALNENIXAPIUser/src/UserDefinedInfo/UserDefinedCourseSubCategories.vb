' Maps the USR_COURSE_SUB_CATEGORY table onto a typed collection of course sub-category records.
' InitializeClass names the collection and resolves the concrete list and item types from their
' interfaces. InitializeSchema builds the column map that every item's Getter and Setter depend
' on. Fill narrows loading to the five key columns. AddNew chains CreateNew, Add and the indexer,
' so a new record is stamped, appended and handed back in a single call.
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Reflection
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedCourseSubCategories

    Inherits BusinessObjectCollection
    Implements IUserDefinedCourseSubCategories

#Region " Constructors "

    Public Sub New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

      MyBase.New(OrgId, OrgUnitId)

    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

      MyBase.New(Name, ParentObject)

    End Sub

    ''' <summary>
    ''' Deserialization constructor. The formatter calls it to rebuild a serialized collection, so
    ''' the Serializable attribute needs this exact signature.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

      MyBase.New(info, context)

    End Sub

#End Region

#Region " Framework "

    Protected Overrides Sub InitializeClass()

      ' The name is set only when it is empty, so a name passed to the (Name, ParentObject)
      ' constructor is kept.
      If Name.Length = 0 Then Name = "UserDefinedCourseSubCategories"
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.USR_COURSE_SUBCATEGORIES

      _ListInterface = GetType(IUserDefinedCourseSubCategories)
      ' The list and item types are looked up from their interfaces through Global.App and are not
      ' named directly, so the concrete classes created are whatever that lookup returns for each
      ' interface.
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedCourseSubCategory)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseSubCategory Implements IUserDefinedCourseSubCategories.Item
      Get
        ' Out-of-range indexes return Nothing instead of throwing. With 3 items, indexes 0 to 2
        ' return records, while -1 and 3 return Nothing. And evaluates both tests, which does no
        ' harm here.
        If nIndex >= 0 And nIndex < Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedCourseSubCategory)
        Else
          Return Nothing
        End If
      End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal SubscriptionCategoryCode As String, ByVal CategoryCode As String) Implements IUserDefinedCourseSubCategories.Fill

      ' Earlier criteria are cleared first. The five values are then added in the same order as
      ' key positions 1 to 5 in InitializeSchema, and the parameterless Fill runs with this
      ' Filter.
      Filter.Reset()
      Filter.Add("OrganizationId", OrganizationId)
      Filter.Add("OrganizationUnitId", OrganizationUnitId)
      Filter.Add("CourseCode", CourseCode)
      Filter.Add("SubscriptionCategoryCode", SubscriptionCategoryCode)
      Filter.Add("CategoryCode", CategoryCode)
      Fill()

    End Sub

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCourseSubCategory) As Integer Implements IUserDefinedCourseSubCategories.Add

      MyBase.Add(Item)
      ' Count - 1 is the index of the last item, which AddNew passes to the indexer. For example,
      ' with two items already present, adding a third returns 2.
      Return Count - 1

    End Function

    Public Overridable Function AddNew() As IUserDefinedCourseSubCategory Implements IUserDefinedCourseSubCategories.AddNew

      ' The order matters. CreateNew stamps AddedOn, Add appends the item and returns its index,
      ' and the indexer reads the item back at that index.
      Return Item(Add(CreateNew()))

    End Function

    Public Shadows Function CreateNew() As IUserDefinedCourseSubCategory Implements IUserDefinedCourseSubCategories.CreateNew

      ' Shadows the base CreateNew so callers get the typed interface. AddedOn is then set to the
      ' current time, replacing the schema default that was fixed when the schema was built.
      Dim NewItem As IUserDefinedCourseSubCategory = CType(MyBase.BaseCreateNew, IUserDefinedCourseSubCategory)
      NewItem.AddedOn = DateTime.Now
      Return NewItem

    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCourseSubCategory) Implements IUserDefinedCourseSubCategories.Remove

      MyBase.Remove(Item)

    End Sub

    ''' <summary>
    ''' Each Name set here is the key that the item class passes to Getter and Setter. Renaming a
    ''' property on one side without the other breaks that lookup.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      Dim iSchema As ISchema = New Schema
      iSchema.Name = _ListInterface.FullName
      iSchema.ItemCaption = "Course Sub Category"
      iSchema.TableName = "USR_COURSE_SUB_CATEGORY"
      iSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Dim colorganization_id As New StringValuePropertyInfo
      With colorganization_id
        .Name = "OrganizationId"
        .ColumnName = "ORG_ID"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Org Id"
        .Description = "Org Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' Key positions 1 to 5 on the first five columns form the composite key, and KeyPosition 0
        ' marks every later column as non-key.
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.ReadWrite
        .MaxLength = 8000
      End With
      iSchema.Add(colorganization_id)
      Dim colorganization_unit_id As New StringValuePropertyInfo
      With colorganization_unit_id
        .Name = "OrganizationUnitId"
        .ColumnName = "ORG_UNIT_ID"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Org Unit Id"
        .Description = "Org Unit Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = AccessModifiers.ReadWrite
        .MaxLength = 8000
      End With
      iSchema.Add(colorganization_unit_id)
      Dim colcourse_code As New StringValuePropertyInfo
      With colcourse_code
        .Name = "CourseCode"
        .ColumnName = "COURSE_CODE"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Course Code"
        .Description = "Course Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 3
        .AccessModifier = AccessModifiers.ReadWrite
        ' Course codes are capped at 24 characters, while the two organization ids allow 8000.
        .MaxLength = 24
      End With
      iSchema.Add(colcourse_code)
      Dim colsubscription_category_code As New CodePropertyInfo
      With colsubscription_category_code
        .Name = "SubscriptionCategoryCode"
        .ColumnName = "SUB_CATEGORY_CODE"
        .Type = GetType(AppSubcode)
        .PropertyType = PropertyTypeEnum.CodeProperty
        .Caption = "Sub Category Code"
        .Description = "Sub Category Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 4
        .AccessModifier = AccessModifiers.ReadWrite
        ' This code column differs from CategoryCode in two ways: it is typed AppSubcode, and it
        ' gets a third lookup parameter, Code, which names CATEGORY_CODE and is flagged True.
        .Parameters.Add(New CodeParameter("Subsystem", "ORD", False))
        .Parameters.Add(New CodeParameter("Type", "PRODUCT_CATEGORY", False))
        .Parameters.Add(New CodeParameter("Code", "CATEGORY_CODE", True))
      End With
      iSchema.Add(colsubscription_category_code)
      Dim colcategory_code As New CodePropertyInfo
      With colcategory_code
        .Name = "CategoryCode"
        .ColumnName = "CATEGORY_CODE"
        .Type = GetType(AppCode)
        .PropertyType = PropertyTypeEnum.CodeProperty
        .Caption = "Category Code"
        .Description = "Category Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 5
        .AccessModifier = AccessModifiers.ReadWrite
        .Parameters.Add(New CodeParameter("Subsystem", "ORD", False))
        .Parameters.Add(New CodeParameter("Type", "PRODUCT_CATEGORY", False))
      End With
      iSchema.Add(colcategory_code)
      Dim coladdoper As New StringValuePropertyInfo
      With coladdoper
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' AddedBy and AddedOn are required. ChangedBy and ChangedOn, further down, are not.
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.ReadWrite
        .MaxLength = 20
      End With
      iSchema.Add(coladdoper)
      Dim coladddate As New DateValuePropertyInfo
      With coladddate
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
        .AccessModifier = AccessModifiers.ReadWrite
        ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
        ' the time each record is created.
        .DefaultValue = DateTime.Now
      End With
      iSchema.Add(coladddate)
      Dim colmodoper As New StringValuePropertyInfo
      With colmodoper
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.ReadWrite
        .MaxLength = 20
      End With
      iSchema.Add(colmodoper)
      Dim colmoddate As New DateValuePropertyInfo
      With colmoddate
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
        .AccessModifier = AccessModifiers.ReadWrite
      End With
      iSchema.Add(colmoddate)
      Dim colconcurrency_id As New LongValuePropertyInfo
      With colconcurrency_id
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
        .AccessModifier = AccessModifiers.ReadWrite
        ' ConcurrencyId starts at 0 and is bounded to the range 0 to 999999999999.
        .DefaultValue = 0
        .MinValue = 0L
        .MaxValue = 999999999999L
      End With
      iSchema.Add(colconcurrency_id)
      ' The schema is added to Schemas only after every column has been added to it.
      Schemas.Add(iSchema)

    End Sub

    ''' <summary>
    ''' Shared, so the item's property list is available without an instance. The method resolves
    ''' the same item type that InitializeClass uses.
    ''' </summary>
    Public Overloads Shared Function PropertyDescriptors() As PropertyDescriptorCollection

      Dim T As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCourseSubCategory))
      ' FlattenHierarchy lets a public Shared PropertyDescriptors declared on a base class be
      ' found. GetMethod by name alone throws AmbiguousMatchException if more than one such
      ' overload exists.
      Dim CustomPropertiesMethod As MethodInfo = T.GetMethod("PropertyDescriptors", BindingFlags.Public Or BindingFlags.Static Or BindingFlags.FlattenHierarchy)
      If CustomPropertiesMethod Is Nothing Then
        ' When the item type has no such method, the descriptors come from standard TypeDescriptor
        ' reflection over the type.
        Return TypeDescriptor.GetProperties(T)
      Else
        Return CType(CustomPropertiesMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
      End If

    End Function

#End Region

  End Class

End Namespace
