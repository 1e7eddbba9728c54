' Defines a typed collection of rows read from the USR_OBNORA_CENSUS_WEB_CUS_SEGMENT_CONTROL_VW
' database view, built on the framework's BusinessObjectCollection. InitializeClass resolves the
' concrete list and item types from their interfaces. InitializeSchema then describes the view's
' columns, using the interface name that InitializeClass stored, so InitializeClass has to run
' first. Fill narrows the collection by a three-part key of control id, organization and
' organization unit. Callers then read the rows through the typed indexer. PropertyDescriptors
' lets binding code find the item's properties without holding an instance.
Namespace UserDefinedInfo
''' <summary>
''' Marked Serializable and given a SerializationInfo constructor so the collection can pass through
''' .NET serialization. The interface it implements is what the rest of the program codes against.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraCensusWebCustomerSegmentControlViewList
  Inherits Core.BusinessObjectCollection
  Implements IUserDefinedObnoraCensusWebCustomerSegmentControlViewList

  ''' <summary>
  ''' Each constructor only forwards its arguments to the matching base constructor and adds no
  ''' state of its own.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Passes the organization and organization unit pair to the base, which takes the same pair that
  ''' Fill later uses as key parts two and three.
  ''' </summary>
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  ''' <summary>
  ''' Creates the list as a named child of another business object, forwarding the name and parent
  ''' unchanged.
  ''' </summary>
  Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  ''' <summary>
  ''' Deserialization constructor that the runtime calls when it rebuilds a serialized instance, so
  ''' its signature must stay as it is.
  ''' </summary>
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

  ''' <summary>
  ''' Sets the collection's identity and resolves the concrete list and item types from their
  ''' interfaces. The schema's name is taken from _ListInterface, so InitializeSchema relies on this
  ''' running first.
  ''' </summary>
  Protected Overrides Sub InitializeClass()
    ' A name that is already set is kept, so only an empty name gets this default.
    If Me.Name.Length = 0 Then Me.Name = "UserDefinedObnoraCensusWebCustomerSegmentControlViewList"
    CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.API_System
    _ListInterface = GetType(IUserDefinedObnoraCensusWebCustomerSegmentControlViewList)
    ' The concrete class comes from the application's interface-to-type lookup, not a hard-coded
    ' type, so the class behind the interface can be replaced in one place.
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedObnoraCensusWebCustomerSegmentControlView)
    ' The item type is resolved the same way, and PropertyDescriptors at the end of the class
    ' repeats this lookup for the item interface.
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
  End Sub

  ''' <summary>
  ''' Typed read access by position. An out-of-range index returns Nothing instead of throwing, so
  ''' callers must test for Nothing. For example, with three items, index 3 or -1 both give Nothing.
  ''' </summary>
  Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraCensusWebCustomerSegmentControlView Implements IUserDefinedObnoraCensusWebCustomerSegmentControlViewList.Item
    Get
      ' And evaluates both sides, unlike AndAlso, but both sides are plain integer comparisons
      ' with no side effects, so the result is the same.
      If nIndex >= 0 And nIndex < Me.Items.Count Then
        ' DirectCast throws InvalidCastException if the stored object does not implement the item
        ' interface. It does not return Nothing in that case.
        Return DirectCast(MyBase.Item(nIndex), IUserDefinedObnoraCensusWebCustomerSegmentControlView)
      Else
        Return Nothing
      End If
    End Get
  End Property

  ''' <summary>
  ''' Loads the rows for one segment control within one organization and organization unit. The
  ''' three filter names match the schema property names of key positions one to three below.
  ''' </summary>
  Public Overridable Overloads Sub Fill(ByVal CustomerSegmentControlId As Long, ByVal OrganizationId As String, ByVal OrganizationUnitId As String) Implements IUserDefinedObnoraCensusWebCustomerSegmentControlViewList.Fill
    ' Clears earlier criteria so that repeated calls replace the filter instead of adding to it.
    ' Without this, a second Fill would still carry the first call's keys.
    Filter.Reset()
    ' The Long id is turned into text because filter values here are strings. For example, 42
    ' becomes "42".
    Filter.Add("CustomerSegmentControlId", CStr(CustomerSegmentControlId))
    Filter.Add("OrganizationId", OrganizationId)
    Filter.Add("OrganizationUnitId", OrganizationUnitId)
    ' Calls the parameterless overload only after all three criteria are in place, so every
    ' criterion must be added before this line.
    Fill()
  End Sub

  ''' <summary>
  ''' Appends through the base and reports the item's position as Count minus one. For example, with
  ''' two items already present, the count becomes three and the method returns 2. That value is the
  ''' new item's index only if the base Add puts items at the end.
  ''' </summary>
  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraCensusWebCustomerSegmentControlView) As Integer Implements IUserDefinedObnoraCensusWebCustomerSegmentControlViewList.Add
    MyBase.Add(Item)
    Return Count - 1
  End Function

  ''' <summary>
  ''' Creates an item, adds it, then reads it back through the indexer at the index Add returned.
  ''' The caller gets the typed reference that is now in the list.
  ''' </summary>
  Public Overridable Overloads Function AddNew() As IUserDefinedObnoraCensusWebCustomerSegmentControlView Implements IUserDefinedObnoraCensusWebCustomerSegmentControlViewList.AddNew
    Return Item(Add(CreateNew))
  End Function

  ''' <summary>
  ''' The base factory builds the object, and this method casts it to the item interface. The cast
  ''' fails with an exception if the created object does not implement that interface.
  ''' </summary>
  Public Overloads Function CreateNew() As IUserDefinedObnoraCensusWebCustomerSegmentControlView Implements IUserDefinedObnoraCensusWebCustomerSegmentControlViewList.CreateNew
    Return DirectCast(BaseCreateNew(), IUserDefinedObnoraCensusWebCustomerSegmentControlView)
  End Function

  ''' <summary>
  ''' Delegates removal to the base with no extra checks.
  ''' </summary>
  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraCensusWebCustomerSegmentControlView) Implements IUserDefinedObnoraCensusWebCustomerSegmentControlViewList.Remove
    MyBase.Remove(Item)
  End Sub

  ''' <summary>
  ''' Builds the single schema for this collection. Each property info links a .NET property name to
  ''' a view column and sets its type, whether it is required, its limits and its key position. The
  ''' schema is registered only at the very end.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim oSchema As Core.ISchema
    '   CustomerSegmentControlId
    Dim oCustomerSegmentControlIdPropInfo As Core.LongValuePropertyInfo
    '   OrganizationId
    Dim oOrganizationIdPropInfo As Core.StringValuePropertyInfo
    '   OrganizationUnitId
    Dim oOrganizationUnitIdPropInfo As Core.StringValuePropertyInfo
    '   SegmentRuleCode
    Dim oSegmentRuleCodePropInfo As Core.StringValuePropertyInfo
    '   SegmentQualifier1
    Dim oSegmentQualifier1PropInfo As Core.StringValuePropertyInfo
    '   SegmentQualifier2
    Dim oSegmentQualifier2PropInfo As Core.StringValuePropertyInfo
    '   SegmentDescription
    Dim oSegmentDescriptionPropInfo As Core.StringValuePropertyInfo
    '   LabelName
    Dim oLabelNamePropInfo As Core.StringValuePropertyInfo
    '   SegmentOwnerMasterCustomerId
    Dim oSegmentOwnerMasterCustomerIdPropInfo As Core.StringValuePropertyInfo
    '   SegmentOwnerSubcustomerId
    Dim oSegmentOwnerSubcustomerIdPropInfo As Core.IntegerValuePropertyInfo
    '   ReadOnlyFlag
    Dim oReadOnlyFlagPropInfo As Core.BooleanValuePropertyInfo
    '   CanAddMemberFlag
    Dim oCanAddMemberFlagPropInfo As Core.BooleanValuePropertyInfo
    '   CanRemoveMemberFlag
    Dim oCanRemoveMemberFlagPropInfo As Core.BooleanValuePropertyInfo
    '   CanPlaceOrderFlag
    Dim oCanPlaceOrderFlagPropInfo As Core.BooleanValuePropertyInfo
    '   CanEditSegmentOwnerFlag
    Dim oCanEditSegmentOwnerFlagPropInfo As Core.BooleanValuePropertyInfo
    '   MasterCustomerId
    Dim oMasterCustomerIdPropInfo As Core.StringValuePropertyInfo
    '   SubcustomerId
    Dim oSubcustomerIdPropInfo As Core.IntegerValuePropertyInfo
    '   CanAssignGroupManagerFlag
    Dim oCanAssignGroupManagerFlagPropInfo As Core.BooleanValuePropertyInfo
    '   IsSubsidiary
    Dim oIsSubsidiaryPropInfo As Core.StringValuePropertyInfo
    '   ParentCompanyMasterCustomerId
    Dim oParentCompanyMasterCustomerIdPropInfo As Core.StringValuePropertyInfo
    '   SegmentUniqueIdentifier
    Dim oSegmentUniqueIdentifierPropInfo As Core.StringValuePropertyInfo

    'Define the schema object for this object type
    oSchema = New Core.Schema
    ' Uses the interface name stored by InitializeClass, which is why InitializeClass has to run
    ' before this method.
    oSchema.Name = Me._ListInterface.FullName
    'Used for exposing the object in the UI
    oSchema.ItemCaption = "USR_OBNORA_CENSUS_WEB_CUS_SEGMENT_CONTROL_VW"
    'Used to explicitly identify the table for database operations
    oSchema.TableName = "USR_OBNORA_CENSUS_WEB_CUS_SEGMENT_CONTROL_VW"
    ' Marks the table as a view. The same name is used for both the UI caption and the table name.
    oSchema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.View

    'CustomerSegmentControlId
    oCustomerSegmentControlIdPropInfo = New Core.LongValuePropertyInfo
    ' First key column. KeyPosition values 1, 2 and 3 together form the three-part key that Fill
    ' filters on.
    With oCustomerSegmentControlIdPropInfo
    .Name = "CustomerSegmentControlId"
    .ColumnName = "CUS_SEGMENT_CONTROL_ID"
    .Type = GetType(Long)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Cus Segment Control Id"
      .Description = "Cus Segment Control Id"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 1        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = 0      
    .MinValue = 0      
    ' The limit of twelve nines needs the range of Long and is far beyond Integer, which is why
    ' this column uses LongValuePropertyInfo and GetType(Long).
    .MaxValue = 999999999999      
    End With
    oSchema.Add(oCustomerSegmentControlIdPropInfo)

    'OrganizationId
    oOrganizationIdPropInfo = New Core.StringValuePropertyInfo
    ' Second key column. Its eight-character limit applies to the organization text that Fill
    ' passes in.
    With oOrganizationIdPropInfo
    .Name = "OrganizationId"
    .ColumnName = "ORG_ID"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Org Id"
      .Description = "Org Id"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 2        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 8     
    End With
    oSchema.Add(oOrganizationIdPropInfo)

    'OrganizationUnitId
    oOrganizationUnitIdPropInfo = New Core.StringValuePropertyInfo
    ' Third key column, with the same eight-character limit as the organization id.
    With oOrganizationUnitIdPropInfo
    .Name = "OrganizationUnitId"
    .ColumnName = "ORG_UNIT_ID"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Org Unit Id"
      .Description = "Org Unit Id"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 3        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 8     
    End With
    oSchema.Add(oOrganizationUnitIdPropInfo)

    'SegmentRuleCode
    oSegmentRuleCodePropInfo = New Core.StringValuePropertyInfo
    ' KeyPosition 0 here and on the columns that follow marks them as outside the three-part key.
    ' Only the first three columns have non-zero positions.
    With oSegmentRuleCodePropInfo
    .Name = "SegmentRuleCode"
    .ColumnName = "SEGMENT_RULE_CODE"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Segment Rule Code"
      .Description = "Segment Rule Code"
    .IsValueType=true        
    .IsRequired = False      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 24     
    End With
    oSchema.Add(oSegmentRuleCodePropInfo)

    'SegmentQualifier1
    oSegmentQualifier1PropInfo = New Core.StringValuePropertyInfo
    With oSegmentQualifier1PropInfo
    .Name = "SegmentQualifier1"
    .ColumnName = "SEGMENT_QUALIFIER1"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Segment Qualifier1"
      .Description = "Segment Qualifier1"
    .IsValueType=true        
    .IsRequired = False      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 50     
    End With
    oSchema.Add(oSegmentQualifier1PropInfo)

    'SegmentQualifier2
    oSegmentQualifier2PropInfo = New Core.StringValuePropertyInfo
    With oSegmentQualifier2PropInfo
    .Name = "SegmentQualifier2"
    .ColumnName = "SEGMENT_QUALIFIER2"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Segment Qualifier2"
      .Description = "Segment Qualifier2"
    .IsValueType=true        
    .IsRequired = False      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 50     
    End With
    oSchema.Add(oSegmentQualifier2PropInfo)

    'SegmentDescription
    oSegmentDescriptionPropInfo = New Core.StringValuePropertyInfo
    With oSegmentDescriptionPropInfo
    .Name = "SegmentDescription"
    .ColumnName = "SEGMENT_DESCR"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Segment Descr"
      .Description = "Segment Descr"
    .IsValueType=true        
    .IsRequired = False      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 255     
    End With
    oSchema.Add(oSegmentDescriptionPropInfo)

    'LabelName
    oLabelNamePropInfo = New Core.StringValuePropertyInfo
    ' LabelName is required even though it is not a key column, unlike most other non-key text
    ' columns in this schema.
    With oLabelNamePropInfo
    .Name = "LabelName"
    .ColumnName = "LABEL_NAME"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Label Name"
      .Description = "Label Name"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    ' 8000 is the largest MaxLength in this schema. LabelName, IsSubsidiary and
    ' SegmentUniqueIdentifier all use it.
    .MaxLength = 8000     
    End With
    oSchema.Add(oLabelNamePropInfo)

    'SegmentOwnerMasterCustomerId
    oSegmentOwnerMasterCustomerIdPropInfo = New Core.StringValuePropertyInfo
    ' The segment owner is stored as a pair: a string master id of up to 12 characters, and an
    ' integer sub id declared next. Both parts are required.
    With oSegmentOwnerMasterCustomerIdPropInfo
    .Name = "SegmentOwnerMasterCustomerId"
    .ColumnName = "SEGMENT_OWNER_MASTER_CUSTOMER_ID"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Segment Owner Master Customer Id"
      .Description = "Segment Owner Master Customer Id"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 12     
    End With
    oSchema.Add(oSegmentOwnerMasterCustomerIdPropInfo)

    'SegmentOwnerSubcustomerId
    oSegmentOwnerSubcustomerIdPropInfo = New Core.IntegerValuePropertyInfo
    ' Integer sub-id limited to the range 0 to 999, with a default of 0. The same range is used
    ' for SubcustomerId further down.
    With oSegmentOwnerSubcustomerIdPropInfo
    .Name = "SegmentOwnerSubcustomerId"
    .ColumnName = "SEGMENT_OWNER_SUB_CUSTOMER_ID"
    .Type = GetType(Integer)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Segment Owner Sub Customer Id"
      .Description = "Segment Owner Sub Customer Id"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = 0      
    .MinValue = 0      
    .MaxValue = 999      
    End With
    oSchema.Add(oSegmentOwnerSubcustomerIdPropInfo)

    'ReadOnlyFlag
    oReadOnlyFlagPropInfo = New Core.BooleanValuePropertyInfo
    ' Every Boolean flag column in this schema is required and defaults to False. A flag therefore
    ' reads as False unless the view supplies True.
    With oReadOnlyFlagPropInfo
    .Name = "ReadOnlyFlag"
    .ColumnName = "READ_ONLY_FLAG"
    .Type = GetType(Boolean)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Read Only Flag"
      .Description = "Read Only Flag"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = False     
    End With
    oSchema.Add(oReadOnlyFlagPropInfo)

    'CanAddMemberFlag
    oCanAddMemberFlagPropInfo = New Core.BooleanValuePropertyInfo
    With oCanAddMemberFlagPropInfo
    .Name = "CanAddMemberFlag"
    .ColumnName = "CAN_ADD_MEMBER_FLAG"
    .Type = GetType(Boolean)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Can Add Member Flag"
      .Description = "Can Add Member Flag"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = False     
    End With
    oSchema.Add(oCanAddMemberFlagPropInfo)

    'CanRemoveMemberFlag
    oCanRemoveMemberFlagPropInfo = New Core.BooleanValuePropertyInfo
    With oCanRemoveMemberFlagPropInfo
    .Name = "CanRemoveMemberFlag"
    .ColumnName = "CAN_REMOVE_MEMBER_FLAG"
    .Type = GetType(Boolean)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Can Remove Member Flag"
      .Description = "Can Remove Member Flag"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = False     
    End With
    oSchema.Add(oCanRemoveMemberFlagPropInfo)

    'CanPlaceOrderFlag
    oCanPlaceOrderFlagPropInfo = New Core.BooleanValuePropertyInfo
    With oCanPlaceOrderFlagPropInfo
    .Name = "CanPlaceOrderFlag"
    .ColumnName = "CAN_PLACE_ORDER_FLAG"
    .Type = GetType(Boolean)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Can Place Order Flag"
      .Description = "Can Place Order Flag"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = False     
    End With
    oSchema.Add(oCanPlaceOrderFlagPropInfo)

    'CanEditSegmentOwnerFlag
    oCanEditSegmentOwnerFlagPropInfo = New Core.BooleanValuePropertyInfo
    With oCanEditSegmentOwnerFlagPropInfo
    .Name = "CanEditSegmentOwnerFlag"
    .ColumnName = "CAN_EDIT_SEGMENT_OWNER_FLAG"
    .Type = GetType(Boolean)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Can Edit Segment Owner Flag"
      .Description = "Can Edit Segment Owner Flag"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = False     
    End With
    oSchema.Add(oCanEditSegmentOwnerFlagPropInfo)

    'MasterCustomerId
    oMasterCustomerIdPropInfo = New Core.StringValuePropertyInfo
    ' MasterCustomerId and SubcustomerId are optional, unlike the required segment owner pair
    ' above, even though they use the same lengths and range.
    With oMasterCustomerIdPropInfo
    .Name = "MasterCustomerId"
    .ColumnName = "MASTER_CUSTOMER_ID"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Master Customer Id"
      .Description = "Master Customer Id"
    .IsValueType=true        
    .IsRequired = False      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 12     
    End With
    oSchema.Add(oMasterCustomerIdPropInfo)

    'SubcustomerId
    oSubcustomerIdPropInfo = New Core.IntegerValuePropertyInfo
    With oSubcustomerIdPropInfo
    .Name = "SubcustomerId"
    .ColumnName = "SUB_CUSTOMER_ID"
    .Type = GetType(Integer)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Sub Customer Id"
      .Description = "Sub Customer Id"
    .IsValueType=true        
    .IsRequired = False      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = 0      
    .MinValue = 0      
    .MaxValue = 999      
    End With
    oSchema.Add(oSubcustomerIdPropInfo)

    'CanAssignGroupManagerFlag
    oCanAssignGroupManagerFlagPropInfo = New Core.BooleanValuePropertyInfo
    With oCanAssignGroupManagerFlagPropInfo
    .Name = "CanAssignGroupManagerFlag"
    .ColumnName = "CAN_ASSIGN_GROUP_MGR_FLAG"
    .Type = GetType(Boolean)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Can Assign Group Mgr Flag"
      .Description = "Can Assign Group Mgr Flag"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .DefaultValue = False     
    End With
    oSchema.Add(oCanAssignGroupManagerFlagPropInfo)

    'IsSubsidiary
    oIsSubsidiaryPropInfo = New Core.StringValuePropertyInfo
    ' IsSubsidiary is declared as a required string of up to 8000 characters, not as a Boolean
    ' like the Flag columns. Code that reads it must compare text.
    With oIsSubsidiaryPropInfo
    .Name = "IsSubsidiary"
    .ColumnName = "IS_SUBSIDIARY"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Is Subsidiary"
      .Description = "Is Subsidiary"
    .IsValueType=true        
    .IsRequired = True      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 8000     
    End With
    oSchema.Add(oIsSubsidiaryPropInfo)

    'ParentCompanyMasterCustomerId
    oParentCompanyMasterCustomerIdPropInfo = New Core.StringValuePropertyInfo
    ' Optional 12-character id, the same length as the other master customer id columns.
    With oParentCompanyMasterCustomerIdPropInfo
    .Name = "ParentCompanyMasterCustomerId"
    .ColumnName = "PARENT_COMPANY_MASTER_CUSTOMER_ID"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Parent Company Master Customer Id"
      .Description = "Parent Company Master Customer Id"
    .IsValueType=true        
    .IsRequired = False      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 12     
    End With
    oSchema.Add(oParentCompanyMasterCustomerIdPropInfo)

    'SegmentUniqueIdentifier
    oSegmentUniqueIdentifierPropInfo = New Core.StringValuePropertyInfo
    ' Optional text of up to 8000 characters, and not part of the key despite its name.
    With oSegmentUniqueIdentifierPropInfo
    .Name = "SegmentUniqueIdentifier"
    .ColumnName = "SEGMENT_UNIQUE_IDENTIFIER"
    .Type = GetType(String)
    .PropertyType = Enumerations.PropertyTypeEnum.Reference
    .Caption = "Segment Unique Identifier"
      .Description = "Segment Unique Identifier"
    .IsValueType=true        
    .IsRequired = False      
    .Unicode = False       
    .KeyPosition = 0        
    .AccessModifier = Enumerations.AccessModifiers.Public   
    .MaxLength = 8000     
    End With
    oSchema.Add(oSegmentUniqueIdentifierPropInfo)



    'Add the schema into the collection's schema collection.
    Schemas.Add(oSchema)
  End Sub

  ''' <summary>
  ''' Shared so that binding code can get the item columns without an instance. It finds the
  ''' concrete item class and uses that class's own public static PropertyDescriptors method if one
  ''' exists, including one inherited from a base class. Otherwise it falls back to the standard
  ''' TypeDescriptor reflection.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim oType As Type
    Dim oMethod As System.Reflection.MethodInfo
    oType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraCensusWebCustomerSegmentControlView))
    ' FlattenHierarchy together with Static lets a method declared on a base class of the item
    ' type be found. GetMethod by name alone raises AmbiguousMatchException if that name is
    ' overloaded.
    oMethod = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
    ' Invoke is given no target and no arguments, so the found method must be static and take no
    ' parameters. Its result is then cast to PropertyDescriptorCollection.
    If oMethod Is Nothing Then Return System.ComponentModel.TypeDescriptor.GetProperties(oType) Else Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
  End Function

End Class
End Namespace
