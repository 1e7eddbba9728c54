' Defines a typed collection of customer dues split records, keyed by an owner customer, a split
' customer and a start date, and mapped to the table USR_CUS_DUES_SPLIT. InitializeClass resolves
' the concrete list and item classes through [Global].App. InitializeSchema then describes every
' column, with its key position, limits and defaults, using the list interface that
' InitializeClass stored. Callers can load rows by setting a key filter with the five-argument
' Fill, or build records with CreateNew or AddNew and put them in the collection. The shared
' PropertyDescriptors function returns the property descriptors of the resolved item class.
Imports Microsoft.VisualBasic
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo


''' <summary>
''' The Serializable attribute and the SerializationInfo constructor below work together so that a
''' serialized collection can be rebuilt through the base class's deserialization path.
''' </summary>
<Serializable()> _
Public Class UserDefinedCustomerDuesSplits
  Inherits BusinessObjectCollection
  Implements IUserDefinedCustomerDuesSplits

#Region " Construction "

  ''' <summary>
  ''' Each constructor only forwards its arguments to the matching BusinessObjectCollection
  ''' constructor and sets no state of its own. Any setup specific to this type lives in the
  ''' InitializeClass and InitializeSchema overrides.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.new(OrgId, OrgUnitId)
  End Sub

  ''' <summary>
  ''' Creates the collection as a named member of a parent business object. The name passed here is
  ''' kept by InitializeClass, which only fills in a default when the name is empty.
  ''' </summary>
  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  ''' <summary>
  ''' This is the deserialization constructor. The runtime calls it with the stored
  ''' SerializationInfo and StreamingContext when a serialized collection is read back, and both are
  ''' handed straight to the base.
  ''' </summary>
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region " Init "

  Protected Overrides Sub InitializeClass()
    ' A name already set, for example one passed to the (Name, ParentObject) constructor, is kept.
    ' Only an empty name is replaced with the type's own name.
    If Me.Name.Length = 0 Then Me.Name = "UserDefinedCustomerDuesSplits"
    Me.CALNENIXNamespace = Enumerations.NamespaceEnum.CustomerSystem
    ' Only the interfaces are fixed here. The concrete list and item classes come from whatever
    ' mapping [Global].App holds, and PropertyDescriptors resolves the same item class the same
    ' way.
    Me._ListInterface = GetType(IUserDefinedCustomerDuesSplits)
    Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
    Me._ItemInterface = GetType(IUserDefinedCustomerDuesSplit)
    Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
  End Sub

  ''' <summary>
  ''' An out-of-range index returns Nothing instead of throwing. With three items, indexes 0 to 2
  ''' return items, while 3 or -1 return Nothing, so callers must check the result before using it.
  ''' </summary>
  Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerDuesSplit Implements IUserDefinedCustomerDuesSplits.Item
    Get
      If nIndex >= 0& And nIndex < Me.Items.Count Then
        ' Items added through this class's Add are typed as IUserDefinedCustomerDuesSplit, which
        ' is what this cast relies on.
        Return CType(MyBase.Item(nIndex), IUserDefinedCustomerDuesSplit)
      Else
        Return Nothing
      End If
    End Get
  End Property

#End Region

#Region " Methods "

  ''' <summary>
  ''' Loads the rows that match all five given values. These are the five properties the schema
  ''' gives a nonzero KeyPosition, so the filter covers the whole key.
  ''' </summary>
  Public Overridable Overloads Sub Fill(ByVal OwnerMasterCustomerId As String, ByVal OwnerSubcustomerId As Integer, ByVal SplitMasterCustomerId As String, ByVal SplitSubcustomerId As Integer, ByVal StartDate As System.DateTime) Implements IUserDefinedCustomerDuesSplits.Fill
    ' Clears earlier criteria first. Without this reset, conditions left in Filter by a previous
    ' Fill could remain alongside the new ones.
    Filter.Reset()
    Filter.Add("OwnerMasterCustomerId", OwnerMasterCustomerId)
    Filter.Add("OwnerSubcustomerId", OwnerSubcustomerId)
    Filter.Add("SplitMasterCustomerId", SplitMasterCustomerId)
    Filter.Add("SplitSubcustomerId", SplitSubcustomerId)
    Filter.Add("StartDate", StartDate)
    ' The parameterless base Fill then runs the load using the filter just built.
    Fill()
  End Sub

  ''' <summary>
  ''' Returns Count - 1 after the base Add, which is the new item's index when the base appends at
  ''' the end. For example, the first Add on an empty collection returns 0.
  ''' </summary>
  Public Overridable Function Add(ByVal Item As IUserDefinedCustomerDuesSplit) As Integer Implements IUserDefinedCustomerDuesSplits.Add
    MyBase.Add(Item)
    Return Me.Count-1
  End Function

  ''' <summary>
  ''' Builds a record with CreateNew, adds it, and reads it back through the indexer at the returned
  ''' index. The caller therefore gets the item as it is held in the collection.
  ''' </summary>
  Public Overridable Function AddNew() As IUserDefinedCustomerDuesSplit Implements IUserDefinedCustomerDuesSplits.AddNew
    Return Me(Add(CreateNew))
  End Function

  Public Function CreateNew() As IUserDefinedCustomerDuesSplit Implements IUserDefinedCustomerDuesSplits.CreateNew
    ' BaseCreateNew builds an instance of the item class resolved in InitializeClass.
    Dim newItem As IUserDefinedCustomerDuesSplit = CType(MyBase.BaseCreateNew, IUserDefinedCustomerDuesSplit)
    ' AddedOn is stamped when the record is created, not when it is added. A record made with
    ' CreateNew but never added still carries this time.
    newItem.AddedOn = System.DateTime.Now
    Return newItem
  End Function

  Public Overridable Sub Remove(ByVal Item As IUserDefinedCustomerDuesSplit) Implements IUserDefinedCustomerDuesSplits.Remove
    MyBase.Remove(Item)
  End Sub

#End Region

#Region " Schema "

  ''' <summary>
  ''' Builds one schema that lists each property with its column, .NET type, required flag, key
  ''' position and limits, then registers it in Schemas. The schema name is read from
  ''' _ListInterface, so InitializeClass must have set that field before this runs.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim propInfo As ValuePropertyInfo
    Dim schema As ISchema = New Schema()
    schema.Name = Me._ListInterface.FullName
    schema.ItemCaption = "Customer Dues Split"
    schema.TableName = "USR_CUS_DUES_SPLIT"
    schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    Dim propInfoOwnerMasterCustomerId As StringValuePropertyInfo
    propInfoOwnerMasterCustomerId = new StringValuePropertyInfo()
    With propInfoOwnerMasterCustomerId
      .Name = "OwnerMasterCustomerId"
      .ColumnName = "OWNER_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Owner Master Customer Id"
      .Description = "Owner Master Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' KeyPosition orders the key columns: owner master id is 1, owner sub id 2, split master id
      ' 4, split sub id 5 and start date 8, while 0 marks a non-key column. No property here uses
      ' 3, 6 or 7.
      .KeyPosition = 1
      .AccessModifier = AccessModifiers.Public
      ' Master customer ids are limited to 12 characters. The split and attention master ids below
      ' use the same length.
      .MaxLength = 12
    End With
    schema.PropertyInfos.Add(propInfoOwnerMasterCustomerId)
    Dim propInfoOwnerSubcustomerId As IntegerValuePropertyInfo
    propInfoOwnerSubcustomerId = new IntegerValuePropertyInfo()
    With propInfoOwnerSubcustomerId
      .Name = "OwnerSubcustomerId"
      .ColumnName = "OWNER_SUB_CUSTOMER_ID"
      .Type = GetType(Integer)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Owner Sub Customer Id"
      .Description = "Owner Sub Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = AccessModifiers.Public
      ' Sub customer ids default to 0 and must lie between 0 and 999. The split and attention sub
      ' ids use the same range.
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999
    End With
    schema.PropertyInfos.Add(propInfoOwnerSubcustomerId)
    Dim propInfoOwnerLabelName As StringValuePropertyInfo
    propInfoOwnerLabelName = new StringValuePropertyInfo()
    With propInfoOwnerLabelName
      .Name = "OwnerLabelName"
      .ColumnName = "OWNER_LABEL_NAME"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Owner Label Name"
      .Description = "Owner Label Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      ' Label names are optional and allow up to 8000 characters, unlike the required ids they sit
      ' beside.
      .MaxLength = 8000
    End With
    schema.PropertyInfos.Add(propInfoOwnerLabelName)
    Dim propInfoSplitMasterCustomerId As StringValuePropertyInfo
    propInfoSplitMasterCustomerId = new StringValuePropertyInfo()
    With propInfoSplitMasterCustomerId
      .Name = "SplitMasterCustomerId"
      .ColumnName = "SPLIT_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Master Customer Id"
      .Description = "Split Master Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 4
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 12
    End With
    schema.PropertyInfos.Add(propInfoSplitMasterCustomerId)
    Dim propInfoSplitSubcustomerId As IntegerValuePropertyInfo
    propInfoSplitSubcustomerId = new IntegerValuePropertyInfo()
    With propInfoSplitSubcustomerId
      .Name = "SplitSubcustomerId"
      .ColumnName = "SPLIT_SUB_CUSTOMER_ID"
      .Type = GetType(Integer)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Sub Customer Id"
      .Description = "Split Sub Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 5
      .AccessModifier = AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999
    End With
    schema.PropertyInfos.Add(propInfoSplitSubcustomerId)
    Dim propInfoSplitLabelName As StringValuePropertyInfo
    propInfoSplitLabelName = new StringValuePropertyInfo()
    With propInfoSplitLabelName
      .Name = "SplitLabelName"
      .ColumnName = "SPLIT_LABEL_NAME"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Label Name"
      .Description = "Split Label Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 8000
    End With
    schema.PropertyInfos.Add(propInfoSplitLabelName)
    Dim propInfoSplitPercent As DecimalValuePropertyInfo
    propInfoSplitPercent = new DecimalValuePropertyInfo()
    With propInfoSplitPercent
      .Name = "SplitPercent"
      .ColumnName = "SPLIT_PERCENT"
      .Type = GetType(Decimal)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Percent"
      .Description = "Split Percent"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .DefaultValue = 0
      ' The bounds of -999.999 and 999.999 permit negative percentages. A value of 1000 falls
      ' outside the range.
      .MinValue = -999.999D
      .MaxValue = 999.999D
    End With
    schema.PropertyInfos.Add(propInfoSplitPercent)
    Dim propInfoStartDate As DateValuePropertyInfo
    propInfoStartDate = new DateValuePropertyInfo()
    With propInfoStartDate
      .Name = "StartDate"
      .ColumnName = "START_DATE"
      .Type = GetType(Date)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Start Date"
      .Description = "Start Date"
      .IsValueType = True
      ' StartDate is both required and part of the key, so every record needs one before it can be
      ' identified.
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 8
      .AccessModifier = AccessModifiers.Public
    End With
    schema.PropertyInfos.Add(propInfoStartDate)
    Dim propInfoEndDate As DateValuePropertyInfo
    propInfoEndDate = new DateValuePropertyInfo()
    With propInfoEndDate
      .Name = "EndDate"
      .ColumnName = "END_DATE"
      .Type = GetType(Date)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "End Date"
      .Description = "End Date"
      .IsValueType = True
      ' EndDate is not required and has no default or bounds in this schema.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
    End With
    schema.PropertyInfos.Add(propInfoEndDate)
    Dim propInfoSplitAttentionMasterCustomerId As StringValuePropertyInfo
    propInfoSplitAttentionMasterCustomerId = new StringValuePropertyInfo()
    With propInfoSplitAttentionMasterCustomerId
      .Name = "SplitAttentionMasterCustomerId"
      .ColumnName = "SPLIT_ATTENTION_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Attention Master Customer Id"
      .Description = "Split Attention Master Customer Id"
      .IsValueType = True
      ' The attention customer fields are optional, unlike the owner and split customer ids, which
      ' are required.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 12
    End With
    schema.PropertyInfos.Add(propInfoSplitAttentionMasterCustomerId)
    Dim propInfoSplitAttentionSubcustomerId As IntegerValuePropertyInfo
    propInfoSplitAttentionSubcustomerId = new IntegerValuePropertyInfo()
    With propInfoSplitAttentionSubcustomerId
      .Name = "SplitAttentionSubcustomerId"
      .ColumnName = "SPLIT_ATTENTION_SUB_CUSTOMER_ID"
      .Type = GetType(Integer)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Attention Sub Customer Id"
      .Description = "Split Attention Sub Customer Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999
    End With
    schema.PropertyInfos.Add(propInfoSplitAttentionSubcustomerId)
    Dim propInfoSplitAttentionLabelName As StringValuePropertyInfo
    propInfoSplitAttentionLabelName = new StringValuePropertyInfo()
    With propInfoSplitAttentionLabelName
      .Name = "SplitAttentionLabelName"
      .ColumnName = "SPLIT_ATTENTION_LABEL_NAME"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Attention Label Name"
      .Description = "Split Attention Label Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 8000
    End With
    schema.PropertyInfos.Add(propInfoSplitAttentionLabelName)
    Dim propInfoSplitCustomerAddressId As LongValuePropertyInfo
    propInfoSplitCustomerAddressId = new LongValuePropertyInfo()
    With propInfoSplitCustomerAddressId
      .Name = "SplitCustomerAddressId"
      .ColumnName = "SPLIT_CUS_ADDRESS_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Cus Address Id"
      .Description = "Split Cus Address Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      ' The upper bound of 999999999999 has twelve digits, well beyond Integer's maximum of
      ' 2147483647, which is why this column uses a Long.
      .MaxValue = 999999999999
    End With
    schema.PropertyInfos.Add(propInfoSplitCustomerAddressId)
    ' The single propInfo variable is reused for the four audit columns. Each With casts it to the
    ' concrete class so that type-specific members, such as MaxLength on strings, can be set.
    propInfo = New StringValuePropertyInfo()
    With CType(propInfo, StringValuePropertyInfo)
      .Name = "AddedBy"
      .ColumnName = "ADDOPER"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Added By"
      .Description = "Added By"
      .IsValueType = True
      ' AddedBy is required and limited to 20 characters. The matching ChangedBy column below has
      ' the same length but is optional.
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 20
    End With
    schema.PropertyInfos.Add(propInfo)
    propInfo = New DateValuePropertyInfo()
    With CType(propInfo, DateValuePropertyInfo)
      .Name = "AddedOn"
      .ColumnName = "ADDDATE"
      .Type = GetType(Date)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Added On"
      .Description = "Added On"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      ' Now is read once, when this schema is built, so CreateNew sets AddedOn to the time each
      ' record is created.
      .DefaultValue = System.DateTime.Now
    End With
    schema.PropertyInfos.Add(propInfo)
    propInfo = New StringValuePropertyInfo()
    With CType(propInfo, StringValuePropertyInfo)
      .Name = "ChangedBy"
      .ColumnName = "MODOPER"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Modified By"
      .Description = "Modified By"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 20
    End With
    schema.PropertyInfos.Add(propInfo)
    propInfo = New DateValuePropertyInfo()
    With CType(propInfo, DateValuePropertyInfo)
      .Name = "ChangedOn"
      .ColumnName = "MODDATE"
      .Type = GetType(Date)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Modified On"
      .Description = "Modified On"
      .IsValueType = True
      ' ChangedOn, like ChangedBy, is optional, so a record that has never been modified can leave
      ' both empty.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
    End With
    schema.PropertyInfos.Add(propInfo)
    Dim propInfoConcurrencyId As LongValuePropertyInfo
    propInfoConcurrencyId = new LongValuePropertyInfo()
    With propInfoConcurrencyId
      .Name = "ConcurrencyId"
      .ColumnName = "CONCURRENCY_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Concurrency Id"
      .Description = "Concurrency Id"
      .IsValueType = True
      ' ConcurrencyId is required, defaults to 0, and is bounded by the same twelve-digit maximum
      ' as the address id.
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    schema.PropertyInfos.Add(propInfoConcurrencyId)
    Dim propInfoSplitAttentionFormattedAddress As StringValuePropertyInfo
    propInfoSplitAttentionFormattedAddress = new StringValuePropertyInfo()
    ' This column is added last, after the audit and concurrency columns, so it comes at the end
    ' of PropertyInfos.
    With propInfoSplitAttentionFormattedAddress
      .Name = "SplitAttentionFormattedAddress"
      .ColumnName = "SPLIT_ATTENTION_FORMATTED_ADDRESS"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.DataProperty
      .Caption = "Split Attention Formatted Address"
      .Description = "Split Attention Formatted Address"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.Public
      .MaxLength = 8000
    End With
    schema.PropertyInfos.Add(propInfoSplitAttentionFormattedAddress)
    Me.Schemas.Add(schema)
  End Sub

  ''' <summary>
  ''' Works from the item type alone, with no collection instance needed. It resolves the item's
  ''' concrete class through [Global].App, just as InitializeClass does.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection 
    Dim apiType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedCustomerDuesSplit))
    ' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base class of the
    ' item class be found as well. If more than one overload matches the name, GetMethod throws
    ' AmbiguousMatchException.
    Dim method As System.Reflection.MethodInfo = apiType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
    If method Is Nothing Then
      ' When the item class offers no such function, the descriptors come from TypeDescriptor's
      ' reflection over the class's public properties.
      Return System.ComponentModel.TypeDescriptor.GetProperties(apiType)
    Else
      ' The function is invoked with no target and no arguments, so it must be shared and take no
      ' parameters. Its result must also be a PropertyDescriptorCollection for this cast to
      ' succeed.
      Return CType(method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End If
  End Function

#End Region

End Class
End Namespace
