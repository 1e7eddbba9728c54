' Holds survey-contract records from the USR_SURVEY_CONTRACT table as a typed collection on top of
' the framework's BusinessObjectCollection. InitializeClass resolves the concrete list and item
' types from their interfaces. InitializeSchema then uses those types to describe every column,
' the three-part key, the code lookups and a child participants list, and registers that
' description in Me.Schemas. Callers load rows with the three-argument Fill, which replaces the
' base filter and then runs the base Fill. New rows come from CreateNew, which stamps AddedOn, or
' from AddNew, which also appends the row and returns it.
Namespace UserDefinedInfo

''' <summary>
''' Marked Serializable and paired with the SerializationInfo constructor below, so a whole
''' collection can be serialized and rebuilt. Each public member that also belongs to
''' IUserDefinedSurveyContracts is wired to it through Implements, so callers can work through the
''' interface alone.
''' </summary>
<Serializable()> Public Class UserDefinedSurveyContracts
  Inherits CALNENIX.API.Core.BusinessObjectCollection
  Implements IUserDefinedSurveyContracts

#Region "Constructors"
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Passes the organization and organization-unit identifiers to the base collection. This class
  ''' itself only uses them through the base.
  ''' </summary>
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub
  ''' <summary>
  ''' Creates the collection under a name and a parent business object. InitializeClass keeps a name
  ''' given here, because it only fills Name when Name is empty.
  ''' </summary>
  Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub
  ''' <summary>
  ''' Deserialization constructor. The base restores the state from info, so this class adds nothing
  ''' of its own. Without this constructor the Serializable attribute alone could not rebuild the
  ''' object.
  ''' </summary>
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

  ''' <summary>
  ''' Overrides the base setup hook. It must leave _ListInterface and _ListType filled, because
  ''' InitializeSchema reads _ListInterface.FullName for the schema name.
  ''' </summary>
  Protected Overrides Sub InitializeClass()
    ' Sets the default name only when none was supplied. A name passed to the Name/ParentObject
    ' constructor therefore survives, while the parameterless constructor ends up with
    ' "UserDefinedSurveyContracts".
    If Me.Name.Length = 0 Then Me.Name = "UserDefinedSurveyContracts"
    Me.CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
    Me._ListInterface = GetType(IUserDefinedSurveyContracts)
    ' The concrete list type is looked up from the interface through [Global].App instead of being
    ' hard-coded. The registered type can differ from this class without changing callers that use
    ' the interface.
    Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
    Me._ItemInterface = GetType(IUserDefinedSurveyContract)
    ' The item type is resolved the same way. PropertyDescriptors below repeats this lookup for
    ' IUserDefinedSurveyContract.
    Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
  End Sub

#End Region

#Region "Item Accessors"
  Public Default Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyContract Implements IUserDefinedSurveyContracts.Item
    Get
      ' Out-of-range indexes return Nothing instead of throwing. With three items, indexes 0 to 2
      ' return items, while 3 or -1 return Nothing, so callers must check for Nothing. Both
      ' comparisons are always evaluated because And does not short-circuit, which is harmless
      ' here.
      If (nIndex >= 0) And (nIndex < Me.Items.Count) Then Return CType(MyBase.Item(nIndex), IUserDefinedSurveyContract) Else Return Nothing
    End Get
  End Property
#End Region

#Region "Methods"
  ''' <summary>
  ''' Loads the contracts that match the full three-part key. The three filter names match the
  ''' properties given KeyPosition 1, 2 and 3 in the schema.
  ''' </summary>
  Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal SurveyId As Long) Implements IUserDefinedSurveyContracts.Fill
    ' Clears earlier criteria first. Without this, a second Fill on the same collection would add
    ' new entries on top of the old filter.
    Me.Filter.Reset()
    Me.Filter.Add("MasterCustomerId", MasterCustomerId)
    ' The numeric keys are added to the filter as text. For example, Fill("C1", 0, 42) produces
    ' the filters MasterCustomerId="C1", SubcustomerId="0" and SurveyId="42".
    Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
    Me.Filter.Add("SurveyId", CStr(SurveyId))
    ' Calls the parameterless base Fill, which runs the query with the filter built above.
    Me.Fill()
  End Sub

  ''' <summary>
  ''' Returns the new item's position as Count - 1, read after the base Add. With two items already
  ''' present, the returned index is 2.
  ''' </summary>
  Public Overridable Overloads Function Add(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyContract) As Integer Implements IUserDefinedSurveyContracts.Add
    MyBase.Add(Item)
    Return Me.Count - 1
  End Function

  Public Overridable Overloads Function AddNew() As IUserDefinedSurveyContract Implements IUserDefinedSurveyContracts.AddNew
    ' Chains three steps: CreateNew builds and stamps the item, Add appends it and returns its
    ' index, and the indexer reads that index back. The caller gets the item from the collection,
    ' not a separate reference.
    AddNew = Me(Add(Me.CreateNew))
  End Function

  ''' <summary>
  ''' Builds an item without adding it to the collection. Use AddNew when the item should also be
  ''' appended.
  ''' </summary>
  Public Overloads Function CreateNew() As IUserDefinedSurveyContract Implements IUserDefinedSurveyContracts.CreateNew
    ' The base creates the instance. The cast to IUserDefinedSurveyContract fails if the resolved
    ' item type does not implement that interface.
    Dim newItem As IUserDefinedSurveyContract = CType(MyBase.BaseCreateNew, IUserDefinedSurveyContract)
    newItem.AddedOn = Now
    Return newItem
  End Function

  ''' <summary>
  ''' Removal is left entirely to the base collection.
  ''' </summary>
  Public Overridable Overloads Sub Remove(ByVal Item As CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyContract) Implements IUserDefinedSurveyContracts.Remove
    MyBase.Remove(Item)
  End Sub
#End Region

#Region "Class Factory"

  ''' <summary>
  ''' Builds a single schema that maps the item properties to USR_SURVEY_CONTRACT columns. It relies
  ''' on InitializeClass having set _ListInterface already.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim schema As Core.ISchema
    schema = New Core.Schema()
    schema.Name = Me._ListInterface.FullName
    schema.ItemCaption = "Contract Survey"
    schema.TableName = "USR_SURVEY_CONTRACT"
    schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    With schema

      ' String properties carry a MaxLength, and Unicode = False. MasterCustomerId is limited to
      ' 12 characters and is required.
      Dim propMasterCustomerId As New Core.StringValuePropertyInfo
      With propMasterCustomerId
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        ' KeyPosition 1 to 3 gives the order of the composite key: MasterCustomerId,
        ' SubcustomerId, SurveyId. KeyPosition 0 marks a non-key column.
        .KeyPosition = 1
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 12
      End With
      .Add(propMasterCustomerId)

      Dim propSubcustomerId As New Core.IntegerValuePropertyInfo
      With propSubcustomerId
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = Enumerations.AccessModifiers.Public
        ' SubcustomerId defaults to 0 and is bounded to the range 0 to 999. The contact
        ' sub-customer id below uses the same limits.
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      .Add(propSubcustomerId)

      Dim propSurveyId As New Core.LongValuePropertyInfo
      With propSurveyId
        .Name = "SurveyId"
        .ColumnName = "SURVEY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Survey Id"
        .Description = "Survey Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 3
        .AccessModifier = Enumerations.AccessModifiers.Public
        ' SurveyId is both the third key part and auto-numbered, which differs from the two
        ' caller-supplied key parts. Its MaxValue of 999999999999 fits comfortably in Int64.
        .IsAutoNumbered = True
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      .Add(propSurveyId)

      Dim propSurveyName As New Core.StringValuePropertyInfo
      With propSurveyName
        .Name = "SurveyName"
        .ColumnName = "SURVEY_NAME"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Survey Name"
        .Description = "Survey Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 8000
      End With
      .Add(propSurveyName)

      Dim propStartDate As New Core.DateValuePropertyInfo
      With propStartDate
        .Name = "StartDate"
        .ColumnName = "START_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Start Date"
        .Description = "Start Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
      End With
      .Add(propStartDate)

      Dim propEndDate As New Core.DateValuePropertyInfo
      With propEndDate
        .Name = "EndDate"
        .ColumnName = "END_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "End Date"
        .Description = "End Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
      End With
      .Add(propEndDate)

      ' Code properties are typed as AppCode instead of a plain string. Each takes its allowed
      ' values from the code list named by the Subsystem and Type parameters.
      Dim propGroupCode As New Core.CodePropertyInfo()
      With propGroupCode
        .Name = "GroupCode"
        .ColumnName = "GROUP_CODE"
        .Type = GetType(API.Core.AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Group Code"
        .Description = "Group Code"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        ' All three code lists (group code, frequency and fee type) use Subsystem "USR". Only the
        ' Type parameter tells them apart.
        .Parameters.Add(New Core.CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New Core.CodeParameter("Type", "SURVEY_GROUP_CODE", False))
      End With
      .Add(propGroupCode)

      Dim propFrequency As New Core.CodePropertyInfo()
      With propFrequency
        .Name = "Frequency"
        .ColumnName = "FREQUENCY"
        .Type = GetType(API.Core.AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Frequency"
        .Description = "Frequency"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .Parameters.Add(New Core.CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New Core.CodeParameter("Type", "SURVEY_FREQUENCY", False))
      End With
      .Add(propFrequency)

      Dim propYear As New Core.IntegerValuePropertyInfo
      With propYear
        .Name = "Year"
        .ColumnName = "YEAR"
        .Type = GetType(System.Int32)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Year"
        .Description = "Year"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        ' Year has no default value, and its range is symmetric, from -999999999 to 999999999.
        .MinValue = -999999999
        .MaxValue = 999999999
      End With
      .Add(propYear)

      Dim propFee As New Core.DecimalValuePropertyInfo
      With propFee
        .Name = "Fee"
        .ColumnName = "FEE"
        .Type = GetType(System.Decimal)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Fee"
        .Description = "Fee"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .DefaultValue = 0
        ' The D suffix makes these bounds Decimal literals, so they are exact. The range allows 13
        ' integer digits and 2 decimal places, and Fee defaults to 0.
        .MinValue = -9999999999999.99D
        .MaxValue = 9999999999999.99D
      End With
      .Add(propFee)

      Dim propFeeType As New Core.CodePropertyInfo()
      With propFeeType
        .Name = "FeeType"
        .ColumnName = "FEE_TYPE"
        .Type = GetType(API.Core.AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Fee Type"
        .Description = "Fee Type"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .Parameters.Add(New Core.CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New Core.CodeParameter("Type", "SURVEY_FEE_TYPE", False))
      End With
      .Add(propFeeType)

      Dim propContactMasterCustomerId As New Core.StringValuePropertyInfo
      With propContactMasterCustomerId
        .Name = "ContactMasterCustomerId"
        .ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact Master Customer Id"
        .Description = "Contact Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 12
      End With
      .Add(propContactMasterCustomerId)

      Dim propContactSubcustomerId As New Core.IntegerValuePropertyInfo
      With propContactSubcustomerId
        .Name = "ContactSubcustomerId"
        .ColumnName = "CONTACT_SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact Sub Customer Id"
        .Description = "Contact Sub Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      .Add(propContactSubcustomerId)

      Dim propContactAddressId As New Core.LongValuePropertyInfo
      With propContactAddressId
        .Name = "ContactAddressId"
        .ColumnName = "CONTACT_ADDRESS_ID"
        .Type = GetType(System.Int64)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact Address Id"
        .Description = "Contact Address Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      .Add(propContactAddressId)

      Dim propContactFormattedAddress As New Core.StringValuePropertyInfo
      With propContactFormattedAddress
        .Name = "ContactFormattedAddress"
        .ColumnName = "CONTACT_FORMATTED_ADDRESS"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact Formatted Address"
        .Description = "Contact Formatted Address"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 8000
      End With
      .Add(propContactFormattedAddress)

      Dim propContactEmail As New Core.StringValuePropertyInfo
      With propContactEmail
        .Name = "ContactEmail"
        .ColumnName = "CONTACT_EMAIL"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact Email"
        .Description = "Contact Email"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 100
      End With
      .Add(propContactEmail)

      Dim propContactPhone As New Core.StringValuePropertyInfo
      With propContactPhone
        .Name = "ContactPhone"
        .ColumnName = "CONTACT_PHONE"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact Phone"
        .Description = "Contact Phone"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 8000
      End With
      .Add(propContactPhone)

      Dim propIdPrefix As New Core.StringValuePropertyInfo
      With propIdPrefix
        .Name = "IdPrefix"
        .ColumnName = "ID_PREFIX"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Id Prefix"
        .Description = "Id Prefix"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 8000
      End With
      .Add(propIdPrefix)

      Dim propAddedBy As New Core.StringValuePropertyInfo
      With propAddedBy
        .Name = "AddedBy"
        ' The audit fields map to the columns ADDOPER, ADDDATE, MODOPER and MODDATE. AddedBy and
        ' AddedOn are required, while ChangedBy and ChangedOn are optional.
        .ColumnName = "ADDOPER"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 20
      End With
      .Add(propAddedBy)

      Dim propAddedOn As New Core.DateValuePropertyInfo
      With propAddedOn
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        ' Now is read once, when this schema is built, so CreateNew sets AddedOn to the time each
        ' item is created.
        .DefaultValue = Now
      End With
      .Add(propAddedOn)

      Dim propChangedBy As New Core.StringValuePropertyInfo
      With propChangedBy
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 20
      End With
      .Add(propChangedBy)

      Dim propChangedOn As New Core.DateValuePropertyInfo
      With propChangedOn
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
      End With
      .Add(propChangedOn)

      ' ConcurrencyId is required, defaults to 0 and is bounded to the range 0 to 999999999999.
      Dim propConcurrencyId As New Core.LongValuePropertyInfo
      With propConcurrencyId
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      .Add(propConcurrencyId)

      Dim propLabelName As New Core.StringValuePropertyInfo
      With propLabelName
        .Name = "LabelName"
        .ColumnName = "LABEL_NAME"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Label Name"
        .Description = "Label Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 8000
      End With
      .Add(propLabelName)

      Dim propContactLabelName As New Core.StringValuePropertyInfo
      With propContactLabelName
        .Name = "ContactLabelName"
        .ColumnName = "CONTACT_LABEL_NAME"
        .Type = GetType(System.String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Contact Label Name"
        .Description = "Contact Label Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.Public
        .MaxLength = 8000
      End With
      .Add(propContactLabelName)

      ' This is a list property, not a column, so it has no ColumnName. It describes a
      ' parent-child link from each contract to its participants collection.
      Dim propUserDefinedSurveyContractParticipants As New Core.ListPropertyInfo()
      With propUserDefinedSurveyContractParticipants
        .Name = "UserDefinedSurveyContractParticipants"
        .Type = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyContractParticipants)
        .PropertyType = Enumerations.PropertyTypeEnum.List
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(CALNENIX.API.User.UserDefinedInfo.IUserDefinedSurveyContractParticipants)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        ' The three relationship pairs match the contract's key properties to the same-named
        ' properties on the participants. Together they cover the whole composite key, and each is
        ' flagged for DirectParentChild value propagation.
        .Relationship.Add(New Core.RelationshipPair("MasterCustomerId", "MasterCustomerId", True, Enumerations.ValuePropogationFlags.DirectParentChild))
        .Relationship.Add(New Core.RelationshipPair("SubcustomerId", "SubcustomerId", True, Enumerations.ValuePropogationFlags.DirectParentChild))
        .Relationship.Add(New Core.RelationshipPair("SurveyId", "SurveyId", True, Enumerations.ValuePropogationFlags.DirectParentChild))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.ParentChild
        .AccessModifier = Enumerations.AccessModifiers.Public
      End With
      .Add(propUserDefinedSurveyContractParticipants)

    End With
    ' Registers the finished schema with the collection. The properties and relationship defined
    ' above take effect for this collection only through this call.
    Me.Schemas.Add(schema)
  End Sub

  ''' <summary>
  ''' A shared method, so it works without an instance. It returns the property descriptors of the
  ''' concrete item type, using the same interface lookup as InitializeClass.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim method As System.Reflection.MethodInfo
    Dim apiType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSurveyContract))
    ' FlattenHierarchy lets GetMethod also find a public static PropertyDescriptors method
    ' declared on a base class of the item type.
    method = apiType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
    ' When such a method exists, it is invoked with a Nothing target, which works because it is
    ' static, and its result is returned. Otherwise the method falls back to the standard
    ' TypeDescriptor.GetProperties for the item type.
    If method Is Nothing Then Return System.ComponentModel.TypeDescriptor.GetProperties(apiType) Else Return CType(method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
  End Function

#End Region
End Class

End Namespace
