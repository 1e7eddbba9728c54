' Maintains a serializable, typed collection of Melsalin project time slips read from the view
' USR_MELSALIN_PROJECT_TIME_SLIP, built on BusinessObjectCollection and exposed through
' IUserDefinedMelsalinProjectTimeSlips. InitializeClass names the collection and resolves the
' concrete list and item types from their interfaces. InitializeSchema then describes each view
' column as a property, naming the schema after _ListInterface, so the class setup must already be
' in place. Fill(TimeSlipId) narrows the shared Filter before handing off to the base Fill, while
' CreateNew, Add and AddNew build and append items typed by the item interface. The shared
' PropertyDescriptors gives callers the item type's property descriptors without needing an
' instance.
Imports System.ComponentModel
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

  ''' <summary>
  ''' Serializable lets the runtime serializer write instances; it pairs with the constructor below
  ''' that takes SerializationInfo and StreamingContext.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedMelsalinProjectTimeSlips
    Inherits BusinessObjectCollection
    Implements IUserDefinedMelsalinProjectTimeSlips


#Region "Initialization"

    ''' <summary>
    ''' Parameterless form that leaves all setup to the base constructor.
    ''' </summary>
    Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates the collection scoped to an organization and organization unit; both ids pass to the
    ''' base unchanged.
    ''' </summary>
    Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Creates a named collection under a parent object; a non-empty Name given here survives
    ''' InitializeClass, which fills in a default only when Name is empty.
    ''' </summary>
    Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' The runtime calls this form when rebuilding a serialized collection, and it passes the
    ''' stored data straight to the base.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Sets the name, namespace and list and item types the base collection works with;
    ''' InitializeSchema reads _ListInterface.FullName, so these fields must be assigned before the
    ''' schema is built.
    ''' </summary>
    Protected Overrides Sub InitializeClass()
      ' Only an empty name is replaced, so a name given to the (Name, ParentObject) constructor is
      ' kept rather than overwritten with the default.
      If Name.Length = 0 Then Name = "UserDefinedMelsalinProjectTimeSlips"
      ' Places the collection in the UserDefinedProject namespace of the API.
      CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedProject

      ' The concrete list type comes from [Global].App instead of being fixed here, so whatever
      ' type the application maps to this interface is the one used.
      _ListInterface = GetType(IUserDefinedMelsalinProjectTimeSlips)
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)

      ' Same lookup for items; CreateNew casts the object the base creates to
      ' IUserDefinedMelsalinProjectTimeSlip, so the mapped item type must implement that
      ' interface.
      _ItemInterface = GetType(IUserDefinedMelsalinProjectTimeSlip)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub

    ''' <summary>
    ''' Typed, bounds-checked indexer: an index outside 0 through Items.Count - 1 gives Nothing
    ''' rather than an exception, so with three items both Me(3) and Me(-1) return Nothing. Callers
    ''' must check for Nothing.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectTimeSlip Implements IUserDefinedMelsalinProjectTimeSlips.Item
      Get
        ' And evaluates both comparisons. Each is a plain integer test that cannot fail, so
        ' short-circuiting is not needed.
        If nIndex >= 0 And nIndex < Items.Count Then
          ' The base item is cast to the item interface; an item that does not implement it raises
          ' InvalidCastException here instead of returning Nothing.
          Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinProjectTimeSlip)
        End If
        Return Nothing
      End Get
    End Property


#End Region

#Region "Fill"

    ''' <summary>
    ''' Loads the slips matching one time slip id, the only key property declared in the schema.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal TimeSlipId As Long) Implements IUserDefinedMelsalinProjectTimeSlips.Fill

      ' Resetting first drops any criteria left from an earlier fill, so repeated calls with
      ' different ids do not stack filters on top of each other.
      Filter.Reset()
      ' The id is passed as text, so 1234 becomes "1234".
      Filter.Add("TimeSlipId", CStr(TimeSlipId))
      ' The parameterless base Fill then runs with the filter just set.
      Fill()

    End Sub

#End Region

#Region "AddNew"

    ''' <summary>
    ''' Appends an item and returns its position, relying on the base Add placing it at the end.
    ''' With two items present, the new one makes Count 3 and 2 is returned.
    ''' </summary>
    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedMelsalinProjectTimeSlip) As Integer Implements IUserDefinedMelsalinProjectTimeSlips.Add
      MyBase.Add(Item)
      Return Count - 1
    End Function

    ''' <summary>
    ''' Creates, appends and returns a new slip in one call. The returned object is the one now held
    ''' in the collection, read back through the typed indexer at the position Add reports.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As IUserDefinedMelsalinProjectTimeSlip Implements IUserDefinedMelsalinProjectTimeSlips.AddNew
      Return Me(Add(CreateNew()))
    End Function

    ''' <summary>
    ''' Builds a slip without adding it to the collection. It becomes a member only when passed to
    ''' Add, or when AddNew is used instead.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedMelsalinProjectTimeSlip Implements IUserDefinedMelsalinProjectTimeSlips.CreateNew
      ' The base builds an instance of the resolved item type, and the cast fixes it to the time
      ' slip interface used by the rest of this class.
      Dim newItem As IUserDefinedMelsalinProjectTimeSlip = CType(MyBase.BaseCreateNew(), IUserDefinedMelsalinProjectTimeSlip)
      ' Stamps the local clock time, not UTC, on each new slip as it is created.
      newItem.AddedOn = System.DateTime.Now
      Return newItem
    End Function

#End Region

#Region "Remove"

    ''' <summary>
    ''' Typed wrapper so callers can remove by the item interface; the removal itself is done by the
    ''' base.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedMelsalinProjectTimeSlip) Implements IUserDefinedMelsalinProjectTimeSlips.Remove
      MyBase.Remove(Item)
    End Sub

#End Region

#Region "Schema"

    ''' <summary>
    ''' Describes each column of USR_MELSALIN_PROJECT_TIME_SLIP as a property. Every property is marked
    ''' ReadOnly, and names map to columns only through ColumnName, so renaming a property leaves
    ''' its column unchanged.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      ' A fresh schema is built on each call and only joins Schemas once every column has been
      ' added.
      Dim newSchema As ISchema = New Schema()
      ' The schema takes the list interface's full name, which InitializeClass must have set
      ' already.
      newSchema.Name = _ListInterface.FullName
      newSchema.ItemCaption = "Project Time Slip"
      ' Each ColumnName below refers to a column of this view.
      newSchema.TableName = "USR_MELSALIN_PROJECT_TIME_SLIP"
      ' The backing database object is declared as a view, not a table.
      newSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View

      'Project Status
      Dim projectStatusInfo As New StringValuePropertyInfo
      With projectStatusInfo
        .Name = "ProjectStatus"
        .ColumnName = "PROJECT_STATUS"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Project Status"
        .Description = "Project Status"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        ' Project status text is limited to 24 characters, the same limit used by the other
        ' code-like strings such as ProjectCode, ServiceCode and RoleCode.
        .MaxLength = 24
      End With
      newSchema.Add(projectStatusInfo)

      'Time Slip Id
      Dim timeSlipIdInfo As New LongValuePropertyInfo
      ' TimeSlipId is the only property marked IsKey and the only one marked auto-numbered. Its
      ' default is 0.
      With timeSlipIdInfo
        .Name = "TimeSlipId"
        .ColumnName = "TIME_SLIP_ID"
        .Type = GetType(System.Int64)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Time Slip Id"
        .Description = "Time Slip Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .IsAutoNumbered = True
        .DefaultValue = 0
        .MinValue = 0
        ' 999999999999 is twelve nines, the cap shared by the three Long properties TimeSlipId,
        ' ProjectId and ConcurrencyId, each with a minimum of 0.
        .MaxValue = 999999999999
      End With
      newSchema.Add(timeSlipIdInfo)

      'Project Id
      Dim projectIdInfo As New LongValuePropertyInfo
      ' ProjectId is required but is not a key; only TimeSlipId identifies a row.
      With projectIdInfo
        .Name = "ProjectId"
        .ColumnName = "PROJECT_ID"
        .Type = GetType(System.Int64)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Project Id"
        .Description = "Project Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      newSchema.Add(projectIdInfo)

      'Project Code
      Dim projectCodeInfo As New StringValuePropertyInfo
      With projectCodeInfo
        .Name = "ProjectCode"
        .ColumnName = "PROJECT_CODE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Project Code"
        .Description = "Project Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      newSchema.Add(projectCodeInfo)

      'Staff User Id
      Dim staffUserIdInfo As New StringValuePropertyInfo
      ' StaffUserId is required and limited to 20 characters, the same limit as AddedBy,
      ' ChangedBy, ProjectOwner, OldStaffUserId and ApprovedBy.
      With staffUserIdInfo
        .Name = "StaffUserId"
        .ColumnName = "STAFF_USER_ID"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Staff User Id"
        .Description = "Staff User Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      newSchema.Add(staffUserIdInfo)

      'Member Master Customer Id
      Dim memberMasterCustomerIdInfo As New StringValuePropertyInfo
      ' The member's master customer id is optional text of at most 12 characters. It pairs with
      ' the numeric sub customer id below.
      With memberMasterCustomerIdInfo
        .Name = "MemberMasterCustomerId"
        .ColumnName = "MEMBER_MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Member Master Customer Id"
        .Description = "Member Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      newSchema.Add(memberMasterCustomerIdInfo)

      'Member Sub Customer Id
      Dim memberSubcustomerIdInfo As New IntegerValuePropertyInfo
      ' The sub customer id is an Int32 from 0 to 999, so at most three digits, with a default of
      ' 0.
      With memberSubcustomerIdInfo
        .Name = "MemberSubcustomerId"
        .ColumnName = "MEMBER_SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Member Sub Customer Id"
        .Description = "Member Sub Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      newSchema.Add(memberSubcustomerIdInfo)

      'Subsidiary Master Customer Id
      Dim subsidiaryMasterCustomerIdInfo As New StringValuePropertyInfo
      ' The subsidiary pair has the same structure as the member pair: optional 12-character
      ' master id text plus an Int32 sub id from 0 to 999.
      With subsidiaryMasterCustomerIdInfo
        .Name = "SubsidiaryMasterCustomerId"
        .ColumnName = "SUBSIDIARY_MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Subsidiary  Master Customer Id"
        .Description = "Subsidiary  Master Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 12
      End With
      newSchema.Add(subsidiaryMasterCustomerIdInfo)

      'Subsidiary Sub Customer Id
      Dim subsidiarySubcustomerIdInfo As New IntegerValuePropertyInfo
      With subsidiarySubcustomerIdInfo
        .Name = "SubsidiarySubcustomerId"
        .ColumnName = "SUBSIDIARY_SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Subsidiary Sub Customer Id"
        .Description = "Subsidiary Sub Customer Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      newSchema.Add(subsidiarySubcustomerIdInfo)

      'Time Slip Date
      Dim timeSlipDateInfo As New DateValuePropertyInfo
      ' TimeSlipDate is required and, unlike the numeric properties, sets no default or range.
      With timeSlipDateInfo
        .Name = "TimeSlipDate"
        .ColumnName = "TIME_SLIP_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Time Slip Date"
        .Description = "Time Slip Date"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      newSchema.Add(timeSlipDateInfo)

      'Reported Hours
      Dim reportedHoursInfo As New DecimalValuePropertyInfo
      ' Decimal hours may run from -999999999999999999 to 999999999999999999 (eighteen nines), so
      ' a negative value such as -2.5 falls inside the range. The default is 0.
      With reportedHoursInfo
        .Name = "ReportedHours"
        .ColumnName = "REPORTED_HOURS"
        .Type = GetType(System.Decimal)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Reported Hours"
        .Description = "Reported Hours"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      newSchema.Add(reportedHoursInfo)

      'Billable Hours
      Dim billableHoursInfo As New DecimalValuePropertyInfo
      ' BillableHours uses the same required Decimal range as ReportedHours. Nothing in this
      ' schema relates the two values to each other.
      With billableHoursInfo
        .Name = "BillableHours"
        .ColumnName = "BILLABLE_HOURS"
        .Type = GetType(System.Decimal)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Billable Hours"
        .Description = "Billable Hours"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      newSchema.Add(billableHoursInfo)

      'State Code
      Dim stateCodeInfo As New CodePropertyInfo
      ' StateCode is an AppCode rather than a plain string, which is why its PropertyType is
      ' AppCodeType and it carries code parameters.
      With stateCodeInfo
        .Name = "StateCode"
        .ColumnName = "STATE_CODE"
        .Type = GetType(CALNENIX.API.Core.AppCode)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.AppCodeType
        .Caption = "State Code"
        .Description = "State Code"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        ' Values for the state code are checked against the code list of subsystem USR and type
        ' USR_MELSALIN_STATES.
        .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "USR_MELSALIN_STATES", False))
      End With
      newSchema.Add(stateCodeInfo)

      'Staff Role
      Dim staffRoleInfo As New StringValuePropertyInfo
      With staffRoleInfo
        .Name = "StaffRole"
        .ColumnName = "STAFF_ROLE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Staff Role"
        .Description = "Staff Role"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      newSchema.Add(staffRoleInfo)


      'Service Code
      Dim serviceCodeInfo As New StringValuePropertyInfo
      With serviceCodeInfo
        .Name = "ServiceCode"
        .ColumnName = "SERVICE_CODE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Service Code"
        .Description = "Service Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      newSchema.Add(serviceCodeInfo)

      'Activity Code
      Dim activityCodeInfo As New StringValuePropertyInfo
      With activityCodeInfo
        .Name = "ActivityCode"
        .ColumnName = "ACTIVITY_CODE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Activity Code"
        .Description = "Activity Code"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      newSchema.Add(activityCodeInfo)

      'Contact
      Dim contactInfo As New StringValuePropertyInfo
      With contactInfo
        .Name = "Contact"
        .ColumnName = "CONTACT"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Contact"
        .Description = "Contact"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      newSchema.Add(contactInfo)

      'Description
      Dim descriptionInfo As New StringValuePropertyInfo
      With descriptionInfo
        .Name = "Description"
        .ColumnName = "DESCRIPTION"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Description"
        .Description = "Description"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      newSchema.Add(descriptionInfo)

      'Status
      Dim statusInfo As New CodePropertyInfo
      ' Status is also an AppCode. It draws from its own list, type TIME_SLIP_STATUS, in subsystem
      ' USR, rather than the state list used by StateCode.
      With statusInfo
        .Name = "Status"
        .ColumnName = "STATUS"
        .Type = GetType(CALNENIX.API.Core.AppCode)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.AppCodeType
        .Caption = "Status"
        .Description = "Status"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "TIME_SLIP_STATUS", False))
      End With
      newSchema.Add(statusInfo)

      'Approved Date
      Dim approvedDateInfo As New DateValuePropertyInfo
      ' ApprovedDate is optional, as is ApprovedBy further down.
      With approvedDateInfo
        .Name = "ApprovedDate"
        .ColumnName = "APPROVED_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Approved Date"
        .Description = "Approved Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      newSchema.Add(approvedDateInfo)

      'Revised
      Dim revisionFlagInfo As New BooleanValuePropertyInfo
      ' The property is named RevisionFlag, while its caption reads Revised. It is a Boolean
      ' defaulting to False, followed by the optional RevisionDate, RevisionReason and
      ' RevisedAppliedOrderNumber.
      With revisionFlagInfo
        .Name = "RevisionFlag"
        .ColumnName = "REVISION_FLAG"
        .Type = GetType(System.Boolean)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Revised"
        .Description = "Revised"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      newSchema.Add(revisionFlagInfo)

      'Revision Date
      Dim revisionDateInfo As New DateValuePropertyInfo
      With revisionDateInfo
        .Name = "RevisionDate"
        .ColumnName = "REVISION_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Revision Date"
        .Description = "Revision Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      newSchema.Add(revisionDateInfo)

      'Revision Reason
      Dim revisionReasonInfo As New StringValuePropertyInfo
      ' The revision reason is free text of up to 8000 characters.
      With revisionReasonInfo
        .Name = "RevisionReason"
        .ColumnName = "REVISION_REASON"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Revision Reason"
        .Description = "Revision Reason"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      newSchema.Add(revisionReasonInfo)

      'Revised Applied Order No
      Dim revisedAppliedOrderNumberInfo As New StringValuePropertyInfo
      ' The property spells out Number, while the column keeps the NO abbreviation. Order numbers
      ' are capped at 10 characters.
      With revisedAppliedOrderNumberInfo
        .Name = "RevisedAppliedOrderNumber"
        .ColumnName = "REVISED_APPLIED_ORDER_NO"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Revised Applied Order No"
        .Description = "Revised Applied Order No"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 10
      End With
      newSchema.Add(revisedAppliedOrderNumberInfo)

      'Billed Order No
      Dim billedOrderNumberInfo As New StringValuePropertyInfo
      ' BilledOrderNumber follows the same pattern, naming BILLED_ORDER_NO with a 10-character
      ' limit.
      With billedOrderNumberInfo
        .Name = "BilledOrderNumber"
        .ColumnName = "BILLED_ORDER_NO"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Billed Order No"
        .Description = "Billed Order No"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 10
      End With
      newSchema.Add(billedOrderNumberInfo)

      'Billed Line No
      Dim billedLineNumberInfo As New DecimalValuePropertyInfo
      ' The billed line number is held as a Decimal, not an integer, with the same eighteen-digit
      ' range and default of 0 as the hour properties.
      With billedLineNumberInfo
        .Name = "BilledLineNumber"
        .ColumnName = "BILLED_LINE_NO"
        .Type = GetType(System.Decimal)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Billed Line No"
        .Description = "Billed Line No"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      newSchema.Add(billedLineNumberInfo)

      'Staff Billing Date
      Dim staffBillingDateInfo As New DateValuePropertyInfo
      ' StaffBillingDate is an optional date with no default.
      With staffBillingDateInfo
        .Name = "StaffBillingDate"
        .ColumnName = "STAFF_BILLING_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Staff Billing Date"
        .Description = "Staff Billing Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      newSchema.Add(staffBillingDateInfo)

      'Added By
      Dim addedByInfo As New StringValuePropertyInfo
      ' AddedBy maps to column ADDOPER, not a column named after the property, and is one of the
      ' required fields.
      With addedByInfo
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      newSchema.Add(addedByInfo)

      'Added On
      Dim addedOnInfo As New DateValuePropertyInfo
      ' AddedOn maps to column ADDDATE and is required. CreateNew assigns it on every new slip, so
      ' new slips do not keep the schema default.
      With addedOnInfo
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        ' DateTime.Now is read once, at the moment this schema is built, so CreateNew sets
        ' AddedOn to the time each slip is created.
        .DefaultValue = System.DateTime.Now
      End With
      newSchema.Add(addedOnInfo)

      'Modified By
      Dim changedByInfo As New StringValuePropertyInfo
      ' The caption reads Modified By, but the property is ChangedBy over column MODOPER. Code
      ' must refer to it by Name, not by caption.
      With changedByInfo
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      newSchema.Add(changedByInfo)

      'Modified On
      Dim changedOnInfo As New DateValuePropertyInfo
      ' ChangedOn maps to column MODDATE. Unlike AddedOn it is optional and has no default.
      With changedOnInfo
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      newSchema.Add(changedOnInfo)

      'Concurrency Id
      Dim concurrencyIdInfo As New LongValuePropertyInfo
      ' ConcurrencyId is a required Long from 0 to twelve nines with a default of 0.
      With concurrencyIdInfo
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999999999999
      End With
      newSchema.Add(concurrencyIdInfo)

      'Project Owner
      Dim projectOwnerInfo As New StringValuePropertyInfo
      ' ProjectOwner is optional text of up to 20 characters.
      With projectOwnerInfo
        .Name = "ProjectOwner"
        .ColumnName = "PROJECT_OWNER"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Project Owner"
        .Description = "Project Owner"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      newSchema.Add(projectOwnerInfo)

      'Billed Flag
      Dim billedFlagInfo As New StringValuePropertyInfo
      ' BilledFlag is a string of up to 8000 characters, unlike the Boolean flags RevisionFlag,
      ' CrossoverFlag and RMAUsed.
      With billedFlagInfo
        .Name = "BilledFlag"
        .ColumnName = "BILLED_FLAG"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Billed Flag"
        .Description = "Billed Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      newSchema.Add(billedFlagInfo)

      'Privileged Info
      Dim privilegedInfoInfo As New StringValuePropertyInfo
      ' PrivilegedInfo is capped at 4000 characters, half the 8000 used by Contact, Description
      ' and the other long text properties.
      With privilegedInfoInfo
        .Name = "PrivilegedInfo"
        .ColumnName = "PRIVILEGED_INFO"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Privileged Info"
        .Description = "Privileged Info"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 4000
      End With
      newSchema.Add(privilegedInfoInfo)

      'Role Code
      Dim roleCodeInfo As New StringValuePropertyInfo
      ' RoleCode is required, while the StaffRole property above is optional. Both are limited to
      ' 24 characters.
      With roleCodeInfo
        .Name = "RoleCode"
        .ColumnName = "ROLE_CODE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Role Code"
        .Description = "Role Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      newSchema.Add(roleCodeInfo)

      'Old Staff User Id
      Dim oldStaffUserIdInfo As New StringValuePropertyInfo
      ' OldStaffUserId has the same 20-character limit as StaffUserId but is optional.
      With oldStaffUserIdInfo
        .Name = "OldStaffUserId"
        .ColumnName = "OLD_STAFF_USER_ID"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Old Staff User Id"
        .Description = "Old Staff User Id"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      newSchema.Add(oldStaffUserIdInfo)

      'Approved By
      Dim approvedByInfo As New StringValuePropertyInfo
      With approvedByInfo
        .Name = "ApprovedBy"
        .ColumnName = "APPROVED_BY"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Approved By"
        .Description = "Approved By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 20
      End With
      newSchema.Add(approvedByInfo)

      'Project Type
      Dim projectTypeInfo As New StringValuePropertyInfo
      ' ProjectType is optional text of up to 24 characters.
      With projectTypeInfo
        .Name = "ProjectType"
        .ColumnName = "PROJECT_TYPE"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Project Type"
        .Description = "Project Type"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 24
      End With
      newSchema.Add(projectTypeInfo)

      'Member Name
      Dim memberNameInfo As New StringValuePropertyInfo
      ' MemberName allows up to 8000 characters.
      With memberNameInfo
        .Name = "MemberName"
        .ColumnName = "MEMBER_NAME"
        .Type = GetType(System.String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Member Name"
        .Description = "Member Name"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .MaxLength = 8000
      End With
      newSchema.Add(memberNameInfo)

      'Crossover Flag
      Dim crossoverFlagInfo As New BooleanValuePropertyInfo
      ' CrossoverFlag and RMAUsed below are both Booleans defaulting to False.
      With crossoverFlagInfo
        .Name = "CrossoverFlag"
        .ColumnName = "CROSSOVER_FLAG"
        .Type = GetType(System.Boolean)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Crossover Flag"
        .Description = "Crossover Flag"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      newSchema.Add(crossoverFlagInfo)

      'RMA Used
      Dim rmaUsedInfo As New BooleanValuePropertyInfo
      With rmaUsedInfo
        .Name = "RMAUsed"
        .ColumnName = "RMA_USED"
        .Type = GetType(System.Boolean)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "RMA Used"
        .Description = "RMA Used"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
        .DefaultValue = False
      End With
      newSchema.Add(rmaUsedInfo)

      ' Hour Tnsfr Date
      Dim hourTnsfrDateInfo As New DateValuePropertyInfo
      ' HourTnsfrDate is an optional date and the last property added to the schema.
      With hourTnsfrDateInfo
        .Name = "HourTnsfrDate"
        .ColumnName = "HOUR_TNSFR_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.ValueType
        .Caption = "Hour Tnsfr Date"
        .Description = "Hour Tnsfr Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = CALNENIX.Enumerations.KeyPositionEnum.IsNotKey
        .AccessModifier = Enumerations.AccessModifiers.ReadOnly
      End With
      newSchema.Add(hourTnsfrDateInfo)

      ' Only at this point does the finished schema join Schemas. Everything above just fills the
      ' local object.
      Schemas.Add(newSchema)

    End Sub

#End Region

#Region "Property Descriptors"

    ''' <summary>
    ''' Being Shared, this works without a collection instance. It resolves the item type through
    ''' the same interface lookup that InitializeClass uses.
    ''' </summary>
    Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
      ' If the time slip item type has a shared PropertyDescriptors method,
      ' its result is returned from here; otherwise the item type's own properties are returned.

      Dim itemType As System.Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectTimeSlip))
      ' FlattenHierarchy lets a public Shared PropertyDescriptors declared on a base class of the
      ' item type be found too. Looking the method up by name alone throws AmbiguousMatchException
      ' when several public Shared overloads share that name.
      Dim newMethod As Reflection.MethodInfo = itemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
      If newMethod Is Nothing Then
        ' Without such a method, the descriptors come from TypeDescriptor for the item type
        ' itself.
        Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
      Else
        ' Passing Nothing as both target and arguments matches a Shared method with no parameters.
        ' The result is cast to PropertyDescriptorCollection, so the found method must return one.
        Return CType(newMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
      End If

    End Function

#End Region

  End Class

End Namespace
