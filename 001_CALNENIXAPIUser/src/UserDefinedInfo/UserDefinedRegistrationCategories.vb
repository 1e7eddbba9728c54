' Keeps a typed list of user-defined registration categories stored in the
' USR_REGISTRATION_CATEGORY table. InitializeClass names the collection and resolves its concrete
' list and item types from their interfaces. InitializeSchema describes the columns, key and value
' ranges the base collection works from. Fill restricts loading to one category id by rewriting
' the filter. CreateNew, Add and AddNew build new items, stamp their creation time and append
' them. The shared PropertyDescriptors lets binding code ask the resolved item type for its
' property descriptors without needing an instance.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedRegistrationCategories
    Inherits BusinessObjectCollection
    Implements IUserDefinedRegistrationCategories


    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Scopes the collection to an organization and organization unit by passing both ids to the
    ''' base.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Creates the collection as a named child of a parent business object.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Keeps any name already given by a constructor and only falls back to the default when Name
    ''' is empty. The concrete list and item types come from App.GetAPITypeForInterface, so the
    ''' classes actually created are whatever App maps these interfaces to.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      If Name.Length = 0 Then
        Name = "UserDefinedRegistrationCategories"
      End If
      CALNENIXNamespace = Enumerations.NamespaceEnum.User
      _ListInterface = GetType(IUserDefinedRegistrationCategories)
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedRegistrationCategory)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedRegistrationCategory Implements IUserDefinedRegistrationCategories.Item
      Get
        ' Out-of-range indexes return Nothing instead of throwing. For example, with three items,
        ' both -1 and 3 return Nothing, while 0 through 2 return an item.
        If nIndex >= 0 And nIndex < MyBase.Items.Count Then
          Return DirectCast(MyBase.Item(nIndex), IUserDefinedRegistrationCategory)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Filter.Reset clears earlier conditions so they are not combined with the new one. The id is
    ''' added as a string condition, so 42 becomes "RegistrationCategoryId" = "42", and the
    ''' parameterless base Fill then loads using only that filter.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal RegistrationCategoryId As Long) Implements IUserDefinedRegistrationCategories.Fill
      Filter.Reset()
      Filter.Add("RegistrationCategoryId", CStr(RegistrationCategoryId))
      Fill()
    End Sub


    ''' <summary>
    ''' Returns Count - 1 after the base Add, which is the new item's index when the base appends at
    ''' the end. AddNew relies on that index to fetch the item back.
    ''' </summary>
    Public Overridable Shadows Function Add(ByVal Item As IUserDefinedRegistrationCategory) As Integer Implements IUserDefinedRegistrationCategories.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function


    ''' <summary>
    ''' Chains the steps: CreateNew builds the item, Add appends it and yields its index, and Item
    ''' returns it through the typed indexer.
    ''' </summary>
    Public Overridable Shadows Function AddNew() As IUserDefinedRegistrationCategory Implements IUserDefinedRegistrationCategories.AddNew
      Return Item(Add(CreateNew()))
    End Function


    ''' <summary>
    ''' Builds the item through the base factory, then overwrites AddedOn with the current time at
    ''' the moment of creation.
    ''' </summary>
    Public Shadows Function CreateNew() As IUserDefinedRegistrationCategory Implements IUserDefinedRegistrationCategories.CreateNew
      Dim NewItem As IUserDefinedRegistrationCategory = DirectCast(MyBase.BaseCreateNew(), IUserDefinedRegistrationCategory)
      NewItem.AddedOn = Date.Now
      Return NewItem
    End Function


    ''' <summary>
    ''' Delegates to the base Remove; the Shadows override exists only to accept the typed item
    ''' interface.
    ''' </summary>
    Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedRegistrationCategory) Implements IUserDefinedRegistrationCategories.Remove
      MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Builds the mapping from item properties to table columns. RegistrationCategoryId is the only
    ''' property with a nonzero KeyPosition, and it is auto-numbered. ChangedBy and ChangedOn are
    ''' the only properties not marked required. The finished schema is added to Schemas at the end.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim Schema As ISchema = New Schema
      ' The schema is named after the list interface's full name, which InitializeClass must
      ' already have set in _ListInterface.
      Schema.Name = _ListInterface.FullName
      Schema.ItemCaption = "Registration Category"
      Schema.TableName = "USR_REGISTRATION_CATEGORY"
      Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      Dim RegistrationCategoryIdInfo As New LongValuePropertyInfo
      With RegistrationCategoryIdInfo
        .Name = "RegistrationCategoryId"
        .ColumnName = "REGISTRATION_CATEGORY_ID"
        .Type = GetType(Long)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Registration Category Id"
        .Description = "Registration Category Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.Protected
        .IsAutoNumbered = True
        .DefaultValue = 0
        .MinValue = 0
        ' Allows up to twelve digits, from 0 through 999999999999, for the auto-numbered key.
        .MaxValue = 999999999999
      End With
      Schema.Add(RegistrationCategoryIdInfo)

      Dim MasterCustomerIdInfo As New StringValuePropertyInfo
      With MasterCustomerIdInfo
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        ' Master customer ids are limited to 12 characters.
        .MaxLength = 12
      End With
      Schema.Add(MasterCustomerIdInfo)

      Dim SubcustomerIdInfo As New IntegerValuePropertyInfo
      With SubcustomerIdInfo
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        .DefaultValue = 0
        .MinValue = 0
        ' Sub customer ids run from 0 to 999 and default to 0.
        .MaxValue = 999
      End With
      Schema.Add(SubcustomerIdInfo)

      Dim RegistrationCategoryInfo As New StringValuePropertyInfo
      With RegistrationCategoryInfo
        .Name = "RegistrationCategory"
        .ColumnName = "REGISTRATION_CATEGORY"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Registration Category"
        .Description = "Registration Category"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        ' Category codes are limited to 24 characters.
        .MaxLength = 24
      End With
      Schema.Add(RegistrationCategoryInfo)

      Dim BeginDateInfo As New DateValuePropertyInfo
      With BeginDateInfo
        .Name = "BeginDate"
        .ColumnName = "BEGIN_DATE"
        .Type = GetType(Date)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Begin Date"
        .Description = "Begin Date"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
      End With
      Schema.Add(BeginDateInfo)

      Dim EndDateInfo As New DateValuePropertyInfo
      With EndDateInfo
        .Name = "EndDate"
        .ColumnName = "END_DATE"
        .Type = GetType(Date)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "End Date"
        .Description = "End Date"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
      End With
      Schema.Add(EndDateInfo)

      Dim ManualFlagInfo As New BooleanValuePropertyInfo
      With ManualFlagInfo
        .Name = "ManualFlag"
        .ColumnName = "MANUAL_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Manual Flag"
        .Description = "Manual Flag"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        ' New rows default to False for the manual flag.
        .DefaultValue = False
      End With
      Schema.Add(ManualFlagInfo)

      Dim AddedByInfo As New StringValuePropertyInfo
      With AddedByInfo
        .Name = "AddedBy"
        ' The audit columns use short database names: ADDOPER and ADDDATE for the creator, and
        ' MODOPER and MODDATE for the last change.
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = PropertyTypeEnum.DataProperty
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.Protected
        ' The operator name is limited to 20 characters, the same as ChangedBy.
        .MaxLength = 20
      End With
      Schema.Add(AddedByInfo)

      Dim AddedOnInfo As New DateValuePropertyInfo
      With AddedOnInfo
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
        .AccessModifier = AccessModifiers.Protected
        ' Date.Now is evaluated when this schema is built, so CreateNew sets AddedOn to the time a
        ' row is created.
        .DefaultValue = Date.Now
      End With
      Schema.Add(AddedOnInfo)

      Dim ChangedByInfo As New StringValuePropertyInfo
      With ChangedByInfo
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
        .AccessModifier = AccessModifiers.Protected
        .MaxLength = 20
      End With
      Schema.Add(ChangedByInfo)

      Dim ChangedOnInfo As New DateValuePropertyInfo
      With ChangedOnInfo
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
        .AccessModifier = AccessModifiers.Protected
      End With
      Schema.Add(ChangedOnInfo)

      Dim ConcurrencyIdInfo As New LongValuePropertyInfo
      With ConcurrencyIdInfo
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
        .AccessModifier = AccessModifiers.Protected
        .DefaultValue = 0
        .MinValue = 0
        ' The concurrency id uses the same range and zero default as the key.
        .MaxValue = 999999999999
      End With
      Schema.Add(ConcurrencyIdInfo)

      Schemas.Add(Schema)

    End Sub

    ''' <summary>
    ''' Shared, so it can be called without a collection instance. It resolves the concrete item
    ''' type, then searches for a public static PropertyDescriptors method on that type or its base
    ''' types (FlattenHierarchy). If none exists, it falls back to TypeDescriptor.GetProperties for
    ''' the type. Otherwise it invokes the method with no target and no arguments, as a static
    ''' method requires.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      Dim CheckForThis As Type = App.GetAPITypeForInterface(GetType(IUserDefinedRegistrationCategory))
      Dim Method As System.Reflection.MethodInfo = CheckForThis.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
      If Method Is Nothing Then
        Return System.ComponentModel.TypeDescriptor.GetProperties(CheckForThis)
      Else
        Return DirectCast(Method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If
    End Function

  End Class

End Namespace
