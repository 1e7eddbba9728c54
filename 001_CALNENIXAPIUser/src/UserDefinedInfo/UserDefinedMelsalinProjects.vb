' Defines a typed business-object collection of project rows and the schema that maps each row
' onto columns of USR_MELSALIN_PROJECT. InitializeClass resolves the list and item interfaces to
' concrete API types through App. InitializeSchema then builds one Schema named after the list
' interface, describes every scalar column and eleven ProjectId-filtered child lists, and
' registers it in Schemas. Fill(ProjectId) narrows loading through the inherited Filter, while
' CreateNew, Add and AddNew create rows, stamp AddedOn and return the appended item by index. A
' shared PropertyDescriptors helper returns the item type's property descriptors, taking them from
' a static method when the item type provides one.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

	''' <summary>
	''' Collection of consulting project rows from USR_MELSALIN_PROJECT, typed to IUserDefinedMelsalinProject.
	''' Serializable works together with the SerializationInfo constructor below, so an instance can
	''' be serialized along with its base state.
	''' </summary>
	<Serializable()> _
  Public Class UserDefinedMelsalinProjects
    Inherits BusinessObjectCollection
    Implements IUserDefinedMelsalinProjects

    ''' <summary>
    ''' The four constructors pass their arguments unchanged to BusinessObjectCollection and set no
    ''' fields of their own, so the list and item types used by this class come from
    ''' InitializeClass, not from constructor arguments.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Scopes the collection to an organization and organization unit by handing both ids to the
    ''' base constructor; no check of the ids is made here.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Used when the collection sits under a parent business object; a Name passed here is kept by
    ''' InitializeClass, which only replaces a Name of length zero.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub


    ''' <summary>
    ''' Sets the type identity the rest of the class depends on: the default collection Name, the
    ''' CALNENIX namespace, and the interface and concrete-type pairs for the list and its items.
    ''' The concrete types are whatever App.GetAPITypeForInterface maps each interface to, so they
    ''' are not hard-coded in this class.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      ' Only an empty Name is replaced; a name already given, for example through the
      ' Name/ParentObject constructor, stays as it is.
      If Name.Length = 0 Then Name = "UserDefinedMelsalinProjects"
      CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
      ' _ListInterface has to be set before InitializeSchema runs, because the schema takes its
      ' Name from _ListInterface.FullName.
      _ListInterface = GetType(IUserDefinedMelsalinProjects)
      _ListType = App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedMelsalinProject)
      _ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    ''' <summary>
    ''' Typed indexer over the base items. An index out of range gives Nothing instead of an
    ''' exception: with three items, indexes 0, 1 and 2 return rows, while -1 or 3 return Nothing,
    ''' so callers must test the result. And does not short-circuit, so both comparisons are
    ''' evaluated; neither has side effects.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProject Implements IUserDefinedMelsalinProjects.Item
      Get
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProject)
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Loads the rows of one project. The filter is reset before ProjectId is added, so when the
    ''' parameterless Fill runs, the ProjectId condition is the one entry this call has put in it.
    ''' The same id value is what each child list at the end of the schema is filtered on.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal ProjectId As Long) Implements IUserDefinedMelsalinProjects.Fill
      Filter.Reset()
      Filter.Add("ProjectId", ProjectId)
      Fill()
    End Sub

    ''' <summary>
    ''' Appends through the base Add and reports the new item's index as Count - 1, which relies on
    ''' the base appending at the end. On an empty collection the item lands at index 0, Count
    ''' becomes 1, and 0 is returned; AddNew uses this index to read the item back.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinProject) As Integer Implements IUserDefinedMelsalinProjects.Add
      Call MyBase.Add(Item)
      Return Count - 1
    End Function

    ''' <summary>
    ''' Chains CreateNew, Add and the typed indexer: the new row is created with AddedOn stamped,
    ''' appended, and then fetched by the returned index, so the caller receives the instance held
    ''' by the collection.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinProject Implements IUserDefinedMelsalinProjects.AddNew
      Return Me(Add(CreateNew))
    End Function

    ''' <summary>
    ''' Builds an item through BaseCreateNew and casts it to the item interface; the cast raises
    ''' InvalidCastException if the object returned does not implement IUserDefinedMelsalinProject.
    ''' The item is not added here, so code that calls CreateNew directly must pass the result to
    ''' Add itself.
    ''' </summary>
    Public Overloads Function CreateNew() As IUserDefinedMelsalinProject Implements IUserDefinedMelsalinProjects.CreateNew
      Dim NewItem As IUserDefinedMelsalinProject = CType(MyBase.BaseCreateNew, IUserDefinedMelsalinProject)
      ' AddedOn is one of the required columns in the schema, so a new row holds a value for it
      ' from the start; AddedBy, also required, is not set here.
      NewItem.AddedOn = DateTime.Now
      Return NewItem
    End Function

    ''' <summary>
    ''' Typed wrapper that passes the item to the base Remove; what happens for an item not in the
    ''' collection is left to the base.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinProject) Implements IUserDefinedMelsalinProjects.Remove
      Call MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Describes the table mapping field by field: each block fills one new property-info object
    ''' and adds it to m_schema, and the finished schema is registered with Schemas at the end. Only
    ''' ProjectId has a nonzero KeyPosition, so the key is a single column. Every property is
    ''' ReadOnly, and every scalar column sets Unicode to False.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()

      Dim m_schema As ISchema = New Schema

      ' Relies on InitializeClass having set _ListInterface; if it were still Nothing, reading
      ' FullName would raise NullReferenceException.
      m_schema.Name = _ListInterface.FullName
      m_schema.ItemCaption = "Project"
      m_schema.TableName = "USR_MELSALIN_PROJECT"
      m_schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

      ' One variable per property-info kind. Each is reassigned with New before its block, so a
      ' block never alters an object already added to the schema.
      Dim m_pinfoBooleanValue As BooleanValuePropertyInfo
      Dim m_pinfoStringValue As StringValuePropertyInfo
      Dim m_pinfoLongValue As LongValuePropertyInfo
      Dim m_pinfoCode As CodePropertyInfo
      Dim m_pinfoDecimalValue As DecimalValuePropertyInfo
      Dim m_pinfoIntegerValue As IntegerValuePropertyInfo
      Dim m_pinfoDateValue As DateValuePropertyInfo
      Dim m_pinfoList As ListPropertyInfo

      '  ProjectId
      m_pinfoLongValue = New LongValuePropertyInfo

      ' ProjectId is the one key column (KeyPosition 1) and is auto-numbered, with a starting
      ' DefaultValue of 0. All eleven child lists declared at the end of the method match on this
      ' value.
      With m_pinfoLongValue
        .Name = "ProjectId"
        .ColumnName = "PROJECT_ID"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Project Id"
        .Description = "Project Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .IsAutoNumbered = True
        .DefaultValue = 0
        .MinValue = 0
        ' MaxValue is twelve nines, so 999999999999 is within range and 1000000000000 is not.
        ' ProductId, BillAddressId, ConcurrencyId and RMAHours use the same bound.
        .MaxValue = 999999999999
      End With
      m_schema.Add(m_pinfoLongValue)

      'ProjectCode
      m_pinfoStringValue = New StringValuePropertyInfo

      ' ProjectCode and ProjectType are required strings of at most 24 characters. They are not
      ' key columns (KeyPosition 0), so nothing in this schema marks the code as unique.
      With m_pinfoStringValue
        .Name = "ProjectCode"
        .ColumnName = "PROJECT_CODE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Project Code"
        .Description = "Project Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With

      m_schema.Add(m_pinfoStringValue)

      'ProjectType
      m_pinfoStringValue = New StringValuePropertyInfo

      With m_pinfoStringValue
        .Name = "ProjectType"
        .ColumnName = "PROJECT_TYPE"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Project Type"
        .Description = "Project Type"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      m_schema.Add(m_pinfoStringValue)


      'ProjectDescription
      m_pinfoStringValue = New StringValuePropertyInfo

      ' Required, up to 500 characters; the longest of the four required string columns, the
      ' others being ProjectCode, ProjectType and AddedBy.
      With m_pinfoStringValue
        .Name = "ProjectDescription"
        .ColumnName = "PROJECT_DESCRIPTION"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Description"
        .Description = "Description"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 500
      End With
      m_schema.Add(m_pinfoStringValue)

      'Project StatusCode
      m_pinfoCode = New CodePropertyInfo

      ' A code property: its value is an AppCode, and its two CodeParameters carry subsystem USR
      ' and type PROJECT_STATUS. It is the only required code property. StateCode,
      ' ProjectBillingType, ProjectBillingCycle and WorkDescription follow the same pattern with
      ' other type strings.
      With m_pinfoCode
        .Name = "ProjectStatus"
        .ColumnName = "PROJECT_STATUS"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Status"
        .Description = "Status"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "PROJECT_STATUS", False))
      End With
      m_schema.Add(m_pinfoCode)

      'MainMasterCustomerId
      m_pinfoStringValue = New StringValuePropertyInfo

      ' The main customer is stored as a pair: a master id of up to 12 characters plus a sub
      ' customer number from 0 to 999. The bill, attention and membership-hours contact customers
      ' use the same widths and ranges, giving four such pairs.
      With m_pinfoStringValue
        .Name = "MainMasterCustomerId"
        .ColumnName = "MAIN_MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Main Master Customer Id"
        .Description = "Main Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      m_schema.Add(m_pinfoStringValue)

      'Main Subcustomer Id
      m_pinfoIntegerValue = New IntegerValuePropertyInfo

      ' MinValue 0 and MaxValue 999 bound the sub customer number, so 999 is accepted and 1000 is
      ' out of range. DefaultValue 0 sits at the bottom of that range.
      With m_pinfoIntegerValue
        .Name = "MainSubcustomerId"
        .ColumnName = "MAIN_SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Main Sub Customer Id"
        .Description = "Main Sub Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      m_schema.Add(m_pinfoIntegerValue)

      'ProjectOwner
      m_pinfoStringValue = New StringValuePropertyInfo

      ' Optional, 20 characters, the same width as AddedBy, ChangedBy and PrimaryStaff.
      With m_pinfoStringValue
        .Name = "ProjectOwner"
        .ColumnName = "PROJECT_OWNER"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Project Owner"
        .Description = "Project Owner"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      m_schema.Add(m_pinfoStringValue)

      'ProductId
      m_pinfoLongValue = New LongValuePropertyInfo

      ' Optional Long with DefaultValue 0 and the same twelve-nine upper bound as ProjectId; no
      ' relationship to a product collection is declared in this schema.
      With m_pinfoLongValue
        .Name = "ProductId"
        .ColumnName = "PRODUCT_ID"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Product"
        .Description = "Product"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      m_schema.Add(m_pinfoLongValue)

      'State Code
      m_pinfoCode = New CodePropertyInfo

      ' Its code type is MELSALIN_STATE under subsystem USR. The type string must match the stored
      ' code type exactly, as with every code property here.
      With m_pinfoCode
        .Name = "StateCode"
        .ColumnName = "STATE_CODE"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "State where service will be performed"
        .Description = "State where service will be performed"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "MELSALIN_STATE", False))
      End With
      m_schema.Add(m_pinfoCode)

      'Project StartDate
      m_pinfoDateValue = New DateValuePropertyInfo

      ' The start date is required but has no DefaultValue, unlike AddedOn. The end date below is
      ' optional, and the schema sets no rule relating the two dates.
      With m_pinfoDateValue
        .Name = "ProjectStartDate"
        .ColumnName = "PROJECT_START_DATE"
        .Type = GetType(Date)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Start Date"
        .Description = "Start Date"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoDateValue)

      'ProjectEndDate
      m_pinfoDateValue = New DateValuePropertyInfo

      With m_pinfoDateValue
        .Name = "ProjectEndDate"
        .ColumnName = "PROJECT_END_DATE"
        .Type = GetType(Date)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "End Date"
        .Description = "End Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoDateValue)

      'Default Project Flag
      m_pinfoBooleanValue = New BooleanValuePropertyInfo

      ' Flag defaulting to False; this schema does not limit how many rows may have it set.
      With m_pinfoBooleanValue
        .Name = "DefaultProjectFlag"
        .ColumnName = "DEFAULT_PROJECT_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Default Project of this entity"
        .Description = "Default Project of this entity"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      m_schema.Add(m_pinfoBooleanValue)

      'Subsdiary Allowed Flag
      m_pinfoBooleanValue = New BooleanValuePropertyInfo

      With m_pinfoBooleanValue
        .Name = "SubsdiaryAllowedFlag"
        .ColumnName = "SUBSDIARY_ALLOWED_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Allow selection of subsdiary on time slip"
        .Description = "Allow selection of subsdiary on time slip"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      m_schema.Add(m_pinfoBooleanValue)

      'Require Timeslip Description
      m_pinfoBooleanValue = New BooleanValuePropertyInfo

      ' DefaultValue True makes this the only Boolean property in the schema that starts as True;
      ' the other seven flags default to False.
      With m_pinfoBooleanValue
        .Name = "RequireTimeslipDescriptionFlag"
        .ColumnName = "REQUIRE_TIMESLIP_DESCRIPTION_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Require Description on time slip"
        .Description = "Require Description on time slip"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = True
      End With
      m_schema.Add(m_pinfoBooleanValue)


      'ProjectBillingTypeCode
      m_pinfoCode = New CodePropertyInfo

      ' Code property for the billing type, code type PROJECT_BILLING_TYPE.
      With m_pinfoCode
        .Name = "ProjectBillingType"
        .ColumnName = "PROJECT_BILLING_TYPE"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Billing Type"
        .Description = "Billing Type"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "PROJECT_BILLING_TYPE", False))
      End With
      m_schema.Add(m_pinfoCode)

      'ProjectBillingCycleCode
      m_pinfoCode = New CodePropertyInfo

      ' The code type is the plural PROJECT_BILLING_CYCLES while the property name is singular;
      ' the parameter string, not the property name, is what goes to the code lookup.
      With m_pinfoCode
        .Name = "ProjectBillingCycle"
        .ColumnName = "PROJECT_BILLING_CYCLE"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Billing Cycle"
        .Description = "Billing Cycle"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "PROJECT_BILLING_CYCLES", False))
      End With
      m_schema.Add(m_pinfoCode)

      'Fixed/Floor/Cap Amount
      m_pinfoDecimalValue = New DecimalValuePropertyInfo

      ' The range -9999999999.99 to 9999999999.99 allows ten integer digits and two decimal
      ' places, and negative amounts are allowed. For example, 9999999999.99 is in range and
      ' 10000000000 is not. EstimatedAmount below uses the same bounds.
      With m_pinfoDecimalValue
        .Name = "FixedCapFloorAmount"
        .ColumnName = "FIXED_CAP_FLOOR_AMOUNT"
        .Type = GetType(Decimal)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Fixed/Floor/Cap Amount"
        .Description = "Fixed/Floor/Cap Amount"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -9999999999.99D
        .MaxValue = 9999999999.99D
      End With
      m_schema.Add(m_pinfoDecimalValue)

      'Estimated Amount
      m_pinfoDecimalValue = New DecimalValuePropertyInfo

      With m_pinfoDecimalValue
        .Name = "EstimatedAmount"
        .ColumnName = "ESTIMATED_AMOUNT"
        .Type = GetType(Decimal)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Estimated Amount"
        .Description = "Estimated Amount"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -9999999999.99D
        .MaxValue = 9999999999.99D
      End With
      m_schema.Add(m_pinfoDecimalValue)

      'Bill Master Customer Id
      m_pinfoStringValue = New StringValuePropertyInfo

      ' Billing customer pair: master id up to 12 characters, sub customer number from 0 to 999
      ' below.
      With m_pinfoStringValue
        .Name = "BillMasterCustomerId"
        .ColumnName = "BILL_MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Bill Master Customer Id"
        .Description = "Bill Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      m_schema.Add(m_pinfoStringValue)

      'BillSubcustomerId
      m_pinfoIntegerValue = New IntegerValuePropertyInfo

      With m_pinfoIntegerValue
        .Name = "BillSubcustomerId"
        .ColumnName = "BILL_SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Bill Sub Customer Id"
        .Description = "Bill Sub Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      m_schema.Add(m_pinfoIntegerValue)

      'Attention Master Customer Id
      m_pinfoStringValue = New StringValuePropertyInfo

      With m_pinfoStringValue
        .Name = "AttentionMasterCustomerId"
        .ColumnName = "ATTENTION_MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Attention Master Customer Id"
        .Description = "Attention Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      m_schema.Add(m_pinfoStringValue)

      'Attention Subcustomer Id
      m_pinfoIntegerValue = New IntegerValuePropertyInfo

      With m_pinfoIntegerValue
        .Name = "AttentionSubcustomerId"
        .ColumnName = "ATTENTION_SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Attention Sub Customer Id"
        .Description = "Attention Sub Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      m_schema.Add(m_pinfoIntegerValue)

      'Bill Address Id
      m_pinfoLongValue = New LongValuePropertyInfo

      ' Optional Long with DefaultValue 0; the schema holds only the id and declares no
      ' relationship to an address collection.
      With m_pinfoLongValue
        .Name = "BillAddressId"
        .ColumnName = "BILL_ADDRESS_ID"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Bill Address Id"
        .Description = "Bill Address Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      m_schema.Add(m_pinfoLongValue)

      'Po Number
      m_pinfoStringValue = New StringValuePropertyInfo

      ' MaxLength 8000 is the largest string width here, shared only with
      ' MembershipHrsContactName.
      With m_pinfoStringValue
        .Name = "PONumber"
        .ColumnName = "PO_NUMBER"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Po Number"
        .Description = "Po Number"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      m_schema.Add(m_pinfoStringValue)

      'Bill Subsidiaries
      m_pinfoBooleanValue = New BooleanValuePropertyInfo

      ' Flag defaulting to False, like every other Boolean here except
      ' RequireTimeslipDescriptionFlag.
      With m_pinfoBooleanValue
        .Name = "BillSubsidiariesFlag"
        .ColumnName = "BILL_SUBSIDIARIES_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Bill Subsidiaries"
        .Description = "Bill Subsidiaries"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      m_schema.Add(m_pinfoBooleanValue)

      'Override Project Detail Report
      m_pinfoBooleanValue = New BooleanValuePropertyInfo

      ' Flag defaulting to False; it is a plain column with nothing in this schema tied to it.
      With m_pinfoBooleanValue
        .Name = "ProjectDetailReportOverrideFlag"
        .ColumnName = "PROJECT_DETAIL_REPORT_OVERRIDE_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Project Detail Report Override Flag"
        .Description = "Project Detail Report Override Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      m_schema.Add(m_pinfoBooleanValue)

      'Auditing properties
      '  AddedBy
      m_pinfoStringValue = New StringValuePropertyInfo

      ' The four audit properties map to short column names (ADDOPER, ADDDATE, MODOPER, MODDATE)
      ' that do not follow the property names, so searches by column name must use these. AddedBy
      ' is required and CreateNew does not fill it.
      With m_pinfoStringValue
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
      m_schema.Add(m_pinfoStringValue)

      '  AddedOn
      m_pinfoDateValue = New DateValuePropertyInfo

      With m_pinfoDateValue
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
        ' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to the
        ' time each row is created.
        .DefaultValue = DateTime.Now
      End With
      m_schema.Add(m_pinfoDateValue)

      '  ChangedBy
      m_pinfoStringValue = New StringValuePropertyInfo

      ' ChangedBy and ChangedOn are optional, so a row that has never been modified can leave both
      ' empty; ChangedOn has no DefaultValue.
      With m_pinfoStringValue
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
      m_schema.Add(m_pinfoStringValue)

      '  ChangedOn
      m_pinfoDateValue = New DateValuePropertyInfo

      With m_pinfoDateValue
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
      m_schema.Add(m_pinfoDateValue)

      '  ConcurrencyId
      m_pinfoLongValue = New LongValuePropertyInfo

      ' Required with DefaultValue 0, so a new row starts at 0, inside the range 0 to twelve
      ' nines.
      With m_pinfoLongValue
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
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      m_schema.Add(m_pinfoLongValue)


      'RMA Hours
      m_pinfoLongValue = New LongValuePropertyInfo

      ' Stored as a Long, so RMAHours holds whole hours only, while UsedHours below is a Decimal
      ' and can hold fractions.
      With m_pinfoLongValue
        .Name = "RMAHours"
        .ColumnName = "RMA_HOURS"
        .Type = GetType(Long)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "RMA Hours"
        .Description = "RMA Hours"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      m_schema.Add(m_pinfoLongValue)

      'Used Hours
      m_pinfoDecimalValue = New DecimalValuePropertyInfo

      ' Bounds are plus and minus eighteen nines, so 999999999999999999 is in range and one more
      ' is not. SourceOrderLineNumber, HoursThreshold and HoursMax use the same bounds.
      With m_pinfoDecimalValue
        .Name = "UsedHours"
        .ColumnName = "USED_HOURS"
        .Type = GetType(Decimal)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Used Hours"
        .Description = "Used Hours"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      m_schema.Add(m_pinfoDecimalValue)

      'Override Project Billing Detail
      m_pinfoBooleanValue = New BooleanValuePropertyInfo

      ' Flag defaulting to False; it is kept apart from ProjectDetailReportOverrideFlag above, and
      ' the schema does not link the two.
      With m_pinfoBooleanValue
        .Name = "OverrideProjectBillingDetail"
        .ColumnName = "OVERRIDE_PROJECT_BILLING_DETAIL"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Override Project Billing Detail"
        .Description = "Override Project Billing Detail"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      m_schema.Add(m_pinfoBooleanValue)

      'Source Order Number
      m_pinfoStringValue = New StringValuePropertyInfo

      ' Source order number up to 10 characters; its line number below is a Decimal rather than an
      ' integer type.
      With m_pinfoStringValue
        .Name = "SourceOrderNumber"
        .ColumnName = "SOURCE_ORDER_NO"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Source Order No"
        .Description = "Source Order No"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 10
      End With
      m_schema.Add(m_pinfoStringValue)

      'Source Order Line Number
      m_pinfoDecimalValue = New DecimalValuePropertyInfo

      With m_pinfoDecimalValue
        .Name = "SourceOrderLineNumber"
        .ColumnName = "SOURCE_ORDER_LINE_NO"
        .Type = GetType(Decimal)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Source Order Line No"
        .Description = "Source Order Line No"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      m_schema.Add(m_pinfoDecimalValue)

      'HoursThreshold
      m_pinfoDecimalValue = New DecimalValuePropertyInfo

      ' The captions do not match the property names one to one: HoursThreshold shows as Hours
      ' Alert, and HoursMax shows as Hours Threshold. Code that finds properties by caption has to
      ' allow for this.
      With m_pinfoDecimalValue
        .Name = "HoursThreshold"
        .ColumnName = "HOURS_THRESHOLD"
        .Type = GetType(Decimal)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Hours Alert"
        .Description = "Hours Alert"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      m_schema.Add(m_pinfoDecimalValue)

      'HoursMax
      m_pinfoDecimalValue = New DecimalValuePropertyInfo

      With m_pinfoDecimalValue
        .Name = "HoursMax"
        .ColumnName = "HOURS_MAX"
        .Type = GetType(Decimal)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Hours Threshold"
        .Description = "Hours Threshold"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      m_schema.Add(m_pinfoDecimalValue)

      'ThresholdMsgSent
      m_pinfoBooleanValue = New BooleanValuePropertyInfo

      ' ThresholdMsgSent and ThresholdMsgDate are separate columns; the schema does not tie
      ' setting the flag to filling the date.
      With m_pinfoBooleanValue
        .Name = "ThresholdMsgSent"
        .ColumnName = "THRESHOLD_MSG_SENT"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Threshold Message Sent"
        .Description = "Threshold Message Sent"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      m_schema.Add(m_pinfoBooleanValue)

      'Membership Hrs Notification Flag
      m_pinfoBooleanValue = New BooleanValuePropertyInfo

      ' First of the membership-hours notification fields: this flag, a contact customer pair, an
      ' email of up to 100 characters and a contact name of up to 8000 characters.
      With m_pinfoBooleanValue
        .Name = "MembershipHrsNotificationFlag"
        .ColumnName = "MBR_HRS_NOTIFICATION_FLAG"
        .Type = GetType(Boolean)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Send Member Notification?"
        .Description = "Send Member Notification?"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      m_schema.Add(m_pinfoBooleanValue)

      'Contact Master Customer Id
      m_pinfoStringValue = New StringValuePropertyInfo

      With m_pinfoStringValue
        .Name = "MembershipHrsContactMasterCustomerId"
        .ColumnName = "MBR_HRS_CONTACT_MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Notification Customer"
        .Description = "Notification Customer"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      m_schema.Add(m_pinfoStringValue)

      'MembershipHrsContactSubcustomerId
      m_pinfoIntegerValue = New IntegerValuePropertyInfo

      With m_pinfoIntegerValue
        .Name = "MembershipHrsContactSubcustomerId"
        .ColumnName = "MBR_HRS_CONTACT_SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Mbr Hrs Contact Sub Customer Id"
        .Description = "Mbr Hrs Contact Sub Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      m_schema.Add(m_pinfoIntegerValue)

      'Membership Hrs Email
      m_pinfoStringValue = New StringValuePropertyInfo

      ' Only a length limit of 100 is set; the schema gives no format rule for the address.
      With m_pinfoStringValue
        .Name = "MembershipHrsEmail"
        .ColumnName = "MBR_HRS_EMAIL"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Notification Email"
        .Description = "Notification Email"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 100
      End With
      m_schema.Add(m_pinfoStringValue)

      'Membership Hrs Contact Name
      m_pinfoStringValue = New StringValuePropertyInfo

      With m_pinfoStringValue
        .Name = "MembershipHrsContactName"
        .ColumnName = "MBR_HRS_CONTACT_NAME"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Mbr Hrs Contact Name"
        .Description = "Mbr Hrs Contact Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      m_schema.Add(m_pinfoStringValue)

      'PrimaryStaff
      m_pinfoStringValue = New StringValuePropertyInfo

      ' Up to 20 characters, the same width as ProjectOwner and the audit user columns.
      With m_pinfoStringValue
        .Name = "PrimaryStaff"
        .ColumnName = "PRIMARY_STAFF"
        .Type = GetType(String)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Primary Staff"
        .Description = "Primary Staff"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      m_schema.Add(m_pinfoStringValue)

      'WorkDescription
      m_pinfoCode = New CodePropertyInfo

      ' Despite its name, WorkDescription is a code property holding an AppCode of type
      ' PROJECT_WORK_TYPE, stored in column WORK_DESCR, not free text.
      With m_pinfoCode
        .Name = "WorkDescription"
        .ColumnName = "WORK_DESCR"
        .Type = GetType(AppCode)
        .PropertyType = Enumerations.PropertyTypeEnum.Code
        .Caption = "Work"
        .Description = "Work"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "PROJECT_WORK_TYPE", False))
      End With
      m_schema.Add(m_pinfoCode)

      'ThresholdMsgDate
      m_pinfoDateValue = New DateValuePropertyInfo

      ' Optional date with no DefaultValue, unlike AddedOn.
      With m_pinfoDateValue
        .Name = "ThresholdMsgDate"
        .ColumnName = "THRESHOLD_MSG_DATE"
        .Type = GetType(Date)
        .PropertyType = Enumerations.PropertyTypeEnum.Value
        .Caption = "Threshold Msg Date"
        .Description = "Threshold Msg Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoDateValue)

      'RELATIONSHIPS

      'UserDefinedInvestigationProjects
      m_pinfoList = New ListPropertyInfo

      ' Each of the eleven list properties follows one pattern: a Reference property whose Type
      ' and TargetCollectionInterface are the same child collection interface, one
      ' RelationshipPair joining ProjectId to ProjectId, RelationshipType Filter, MinOccurs and
      ' MaxOccurs both 0, and ReadOnly access.
      With m_pinfoList
        .Name = "UserDefinedInvestigationProjects"
        ' The property name UserDefinedInvestigationProjects differs from its collection interface
        ' IUserDefinedSvcInvestigationes. Callers reach the list by the Name given here. List
        ' properties set no ColumnName because they are not columns of USR_MELSALIN_PROJECT.
        .Type = GetType(IUserDefinedSvcInvestigationes)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedSvcInvestigationes)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        ' Both sides of the pair are ProjectId, so renaming ProjectId in this schema or in any
        ' child schema breaks the join. The True and AutoGetInsert arguments are the same in all
        ' eleven pairs.
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedMelsalinProjectLinkedProjects
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedMelsalinProjectLinkedProjects"
        ' Same ProjectId filter pattern as the list above; only the name and the collection
        ' interface differ.
        .Type = GetType(IUserDefinedMelsalinProjectLinkedProjects)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectLinkedProjects)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedMelsalinProjectNotes
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedMelsalinProjectNotes"
        ' Notes list, joined and filtered on ProjectId in the same way as the other child lists.
        .Type = GetType(IUserDefinedMelsalinProjectNotes)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectNotes)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedMelsalinProjectRateCodes
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedMelsalinProjectRateCodes"
        ' Rate code list, following the same ProjectId pattern; the property name and its
        ' interface share the same stem here.
        .Type = GetType(IUserDefinedMelsalinProjectRateCodes)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectRateCodes)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedMelsalinProjectServices
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedMelsalinProjectServices"
        .Type = GetType(IUserDefinedMelsalinProjectServices)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectServices)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedMelsalinProjectStaffs
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedMelsalinProjectStaffs"
        ' Staff list under the same ProjectId filter; a new child list added to this schema would
        ' follow this block's shape.
        .Type = GetType(IUserDefinedMelsalinProjectStaffs)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectStaffs)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedMelsalinProjectTimeSlips
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedMelsalinProjectTimeSlips"
        ' Time slip list; it is declared like the other lists, with nothing here tying it to the
        ' time-slip flags defined above.
        .Type = GetType(IUserDefinedMelsalinProjectTimeSlips)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectTimeSlips)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedMelsalinProjectWorks
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedMelsalinProjectWorks"
        .Type = GetType(IUserDefinedMelsalinProjectWorks)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedMelsalinProjectWorks)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedObnoraViewProjectinfos
      m_pinfoList = New ListPropertyInfo

      ' The three ObnoraView lists at the end use the same ProjectId pairing and Filter type as
      ' the other child lists; nothing in this schema marks them as different.
      With m_pinfoList
        .Name = "UserDefinedObnoraViewProjectinfos"
        .Type = GetType(IUserDefinedObnoraViewProjectinfos)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewProjectinfos)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedObnoraViewMelsalinOrdersbyprojects
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedObnoraViewMelsalinOrdersbyprojects"
        .Type = GetType(IUserDefinedObnoraViewMelsalinOrdersbyprojects)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewMelsalinOrdersbyprojects)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      'UserDefinedObnoraViewMelsalinProjectusertimes
      m_pinfoList = New ListPropertyInfo

      With m_pinfoList
        .Name = "UserDefinedObnoraViewMelsalinProjectusertimes"
        .Type = GetType(IUserDefinedObnoraViewMelsalinProjectusertimes)
        .PropertyType = Enumerations.PropertyTypeEnum.Reference
        .IsValueType = False
        .Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewMelsalinProjectusertimes)
        .Relationship.MinOccurs = 0
        .Relationship.MaxOccurs = 0
        .Relationship.Add(New RelationshipPair("ProjectId", "ProjectId", True, Enumerations.ValuePropogationFlags.AutoGetInsert))
        .Relationship.RelationshipType = Enumerations.RelationshipTypeEnum.Filter
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      m_schema.Add(m_pinfoList)

      ' Registers the schema only after every column and relationship has been added, so it is
      ' complete when it enters Schemas.
      Schemas.Add(m_schema)

    End Sub

    ''' <summary>
    ''' Returns property descriptors for the item type without an instance. The concrete item type
    ''' is resolved through App, and a public static PropertyDescriptors method on it is preferred;
    ''' when none exists, TypeDescriptor builds descriptors from the type itself.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      ' If GetAPITypeForInterface returned Nothing, the GetMethod call on the next line would
      ' raise NullReferenceException.
      Dim T As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProject))
      ' FlattenHierarchy together with Static lets a public static PropertyDescriptors declared on
      ' a base class of T be found. If more than one public static overload with that name exists,
      ' GetMethod raises AmbiguousMatchException.
      Dim PropertyDescriptorMethod As System.Reflection.MethodInfo = T.GetMethod("PropertyDescriptors", Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public)
      If PropertyDescriptorMethod Is Nothing Then
        ' Fallback when T offers no such method: the descriptors come from
        ' TypeDescriptor.GetProperties on the concrete type.
        Return ComponentModel.TypeDescriptor.GetProperties(T)
      Else
        ' Nothing is passed as the target because the method is static, and Nothing as the
        ' argument list, so the method found must take no parameters. Its result is cast to
        ' PropertyDescriptorCollection, and the cast fails if it returns another type.
        Return CType(PropertyDescriptorMethod.Invoke(Nothing, Nothing), ComponentModel.PropertyDescriptorCollection)
      End If
    End Function

  End Class

End Namespace
