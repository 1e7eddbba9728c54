' Exposes rows of the database view USR_OPP_TASK_VW as a typed collection of
' IUserDefinedOppTaskView items. InitializeClass records the list and item interfaces and resolves
' each to a concrete class through App.GetAPITypeForInterface. InitializeSchema then builds the
' column map, and it reads the list interface set by InitializeClass, so that method must run
' first. Callers load rows with the four-argument Fill, which rebuilds the filter and hands off to
' the base Fill. Add, AddNew, CreateNew and Remove only cast between the item interface and
' Core.IBusinessObject around the base members, and the shared PropertyDescriptors gives data
' binding the item's properties without needing an instance.
Namespace UserDefinedInfo
''' <summary>
''' Serializable together with the SerializationInfo constructor lets .NET serialization persist and
''' rebuild the list. Implementing IUserDefinedOppTaskViewList lets callers work against the
''' interface while App.GetAPITypeForInterface decides which concrete list class is used.
''' </summary>
<Serializable()> _
Public Class UserDefinedOppTaskViewList
	Inherits Core.BusinessObjectCollection
  Implements IUserDefinedOppTaskViewList

  ''' <summary>
  ''' Leaves all setup to the base constructor. It passes no name, so InitializeClass falls back to
  ''' the default list name.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Forwards the organization and organization unit identifiers to the base collection, which
  ''' keeps them for the instance.
  ''' </summary>
  Public Sub New(OrgId As String, OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

	''' <summary>
	''' Attaches the list under a parent business object with the given name. A non-empty Name is
	''' kept, because InitializeClass only sets a name when the current one is empty.
	''' </summary>
	Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

	''' <summary>
	''' The serialization runtime calls this constructor to rebuild a list from stored data. The
	''' base constructor reads the SerializationInfo, so this class adds no state of its own to
	''' restore.
	''' </summary>
	Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

	''' <summary>
	''' Sets identity and type information for the collection, and InitializeSchema reads it. The
	''' concrete list and item types come from the application's interface-to-type lookup rather
	''' than being fixed here, so another class registered for either interface is used without
	''' editing this file.
	''' </summary>
	Protected Overrides Sub InitializeClass()
    ' Keeps a caller-supplied name and only fills an empty one, so a list created through the
    ' Name/ParentObject constructor keeps the name it was given.
    If Name.Length = 0 Then Name = "UserDefinedOppTaskViewList"
		' Tags the list with the ConMgrOpportunity namespace value, which the base collection can
		' use to group or route this object.
		CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.ConMgrOpportunity
    Me._ListInterface = GetType(Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskViewList)
		' Turns the list interface into the concrete class registered for it. Both the interface
		' and the resolved type are kept in fields for the base class to use.
		Me._ListType = CALNENIX.[Global].App.GetAPITypeForInterface(Me._ListInterface)
    Me._ItemInterface = GetType(Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView)
		' Does the same for items. The item interface stored here is also the type that Item, Add,
		' CreateNew and Remove cast to and from.
		Me._ItemType = CALNENIX.[Global].App.GetAPITypeForInterface(Me._ItemInterface)
	End Sub

    ''' <summary>
    ''' Returns Nothing instead of throwing when the index is out of range. With three items,
    ''' indexes 0 to 2 return items, while -1 or 3 return Nothing, so callers must check the result
    ''' for Nothing.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView Implements IUserDefinedOppTaskViewList.Item
        Get
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                ' The cast needs the stored object to implement IUserDefinedOppTaskView. An object
                ' of another type would raise InvalidCastException here, not return Nothing.
                Return CType(MyBase.Item(nIndex), Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Loads the rows for one opportunity by filtering on the four fields the schema gives a
    ''' non-zero KeyPosition (1, 2, 5 and 7). Each filter name equals a schema property Name, not a
    ''' column name, so renaming a property in InitializeSchema also means changing the names here.
    ''' </summary>
    Public Overridable Overloads Sub Fill(MasterCustomerId As String, SubcustomerId As Integer, OpportunityId As Long, OpportunityCode As String) Implements IUserDefinedOppTaskViewList.Fill
        ' Clears earlier criteria first, so filters from a previous Fill call do not pile up and
        ' narrow the next load.
        Me.Filter.Reset()

        Me.Filter.Add("MasterCustomerId", MasterCustomerId)
        ' The filter stores every value as a string, so numeric keys are converted. SubcustomerId
        ' 0 becomes "0", and OpportunityId 12345 becomes "12345".
        Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
        Me.Filter.Add("OpportunityId", CStr(OpportunityId))
        ' OpportunityCode is passed through as given, so an empty string or Nothing goes into the
        ' filter unchanged.
        Me.Filter.Add("OpportunityCode", OpportunityCode)

        ' Runs the base Fill, which loads the collection using the filter built above.
        Me.Fill()
    End Sub

    ''' <summary>
    ''' Stores the item through the base collection and returns Count - 1, the index of the last
    ''' element. Starting with two items, adding one gives Count 3 and a return of 2, which AddNew
    ''' then uses to read the new item back.
    ''' </summary>
    Public Overridable Overloads Function Add(Item As Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView) As Integer Implements IUserDefinedOppTaskViewList.Add
        ' The base Add accepts Core.IBusinessObject, so the item must also implement that
        ' interface or this cast fails.
        MyBase.Add(CType(Item, Core.IBusinessObject))
        Return MyBase.Count - 1
    End Function

    ''' <summary>
    ''' Combines three steps: CreateNew builds an item, Add appends it and returns its index, and
    ''' Item reads it back by that index. The caller gets an item that is already in the list, ready
    ''' to have its properties set.
    ''' </summary>
    Public Overridable Overloads Function AddNew() As Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView Implements IUserDefinedOppTaskViewList.AddNew
        Return Me.Item(Me.Add(Me.CreateNew()))
    End Function

    ''' <summary>
    ''' Shadows hides the base CreateNew instead of overriding it. Code that holds this object as
    ''' the base collection type calls the base version, and only calls through this class or the
    ''' interface get the typed result.
    ''' </summary>
    Public Shadows Function CreateNew() As Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView Implements IUserDefinedOppTaskViewList.CreateNew
        ' BaseCreateNew makes the object, and the cast to the item interface fails if the resolved
        ' item type does not implement IUserDefinedOppTaskView.
        Return CType(MyBase.BaseCreateNew(), Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView)
    End Function

    ''' <summary>
    ''' Casts the item to Core.IBusinessObject and removes it through the base collection. Whatever
    ''' the base does when the item is missing happens unchanged here.
    ''' </summary>
    Public Overridable Overloads Sub Remove(Item As Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView) Implements IUserDefinedOppTaskViewList.Remove
        MyBase.Remove(CType(Item, Core.IBusinessObject))
    End Sub

	''' <summary>
	''' Builds the single schema for the list and registers it in Schemas. The schema name is the
	''' list interface's full name, so _ListInterface must already be set by InitializeClass, or
	''' FullName fails on a null reference. Each property info links an item property Name to a view
	''' ColumnName and sets its type, whether it is required, its length or range limits, and its
	''' key position.
	''' </summary>
	Protected Overloads Overrides Sub InitializeSchema()
    Dim oSchema = New Core.Schema
    oSchema.Name = Me._ListInterface.FullName
    ' The caption and the table name both use the view name, so the same identifier shows to users
    ' and in the database query.
    oSchema.ItemCaption = "USR_OPP_TASK_VW"
    oSchema.TableName = "USR_OPP_TASK_VW"
    ' Marks the source as a view, not a table, so the base can treat it differently when it builds
    ' statements.
    oSchema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.View

        ' MasterCustomerId is key position 1 and required, and strings are capped at 12
        ' characters. Every property in this schema uses MustSetDuringCreate, IsValueType True and
        ' Unicode False.
        Dim piMasterCustomerId As New Core.StringValuePropertyInfo
                With piMasterCustomerId
                    .Name = "MasterCustomerId"
                    .ColumnName = "MASTER_CUSTOMER_ID"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Master Customer Id"
                    .Description = "Master Customer Id"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 1
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 12
                    
                End With
                oSchema.Add(piMasterCustomerId)
        ' SubcustomerId is key position 2 and must be between 0 and 999, with a default of 0. A
        ' value of 1000 is outside MaxValue.
        Dim piSubcustomerId As New Core.IntegerValuePropertyInfo
                With piSubcustomerId
                    .Name = "SubcustomerId"
                    .ColumnName = "SUB_CUSTOMER_ID"
                    .Type = GetType(Integer)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Sub Customer Id"
                    .Description = "Sub Customer Id"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 2
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .DefaultValue = 0
                    .MinValue = 0
                    .MaxValue = 999
                    
                End With
                oSchema.Add(piSubcustomerId)
        ' ContactMid is optional and has KeyPosition 0, so it is not part of the key that Fill
        ' filters on. Its 12-character limit matches MasterCustomerId and ReferredByMid.
        Dim piContactMid As New Core.StringValuePropertyInfo
                With piContactMid
                    .Name = "ContactMid"
                    .ColumnName = "CONTACT_MID"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Contact Mid"
                    .Description = "Contact Mid"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 12
                    
                End With
                oSchema.Add(piContactMid)
        ' ContactSid has the same 0 to 999 range and default 0 as SubcustomerId.
        Dim piContactSid As New Core.IntegerValuePropertyInfo
                With piContactSid
                    .Name = "ContactSid"
                    .ColumnName = "CONTACT_SID"
                    .Type = GetType(Integer)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Contact Sid"
                    .Description = "Contact Sid"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .DefaultValue = 0
                    .MinValue = 0
                    .MaxValue = 999
                    
                End With
                oSchema.Add(piContactSid)
        ' Uses a Long because MaxValue 999999999999 is far above the Integer limit of
        ' 2,147,483,647. That is also why Fill takes OpportunityId as Long. It is key position 5.
        Dim piOpportunityId As New Core.LongValuePropertyInfo
                With piOpportunityId
                    .Name = "OpportunityId"
                    .ColumnName = "OPPORTUNITY_ID"
                    .Type = GetType(Long)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Opportunity Id"
                    .Description = "Opportunity Id"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 5
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .DefaultValue = 0
                    .MinValue = 0
                    .MaxValue = 999999999999
                    
                End With
                oSchema.Add(piOpportunityId)
        ' OpportunityType is an optional string of up to 24 characters.
        Dim piOpportunityType As New Core.StringValuePropertyInfo
                With piOpportunityType
                    .Name = "OpportunityType"
                    .ColumnName = "OPPORTUNITY_TYPE"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Opportunity Type"
                    .Description = "Opportunity Type"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 24
                    
                End With
                oSchema.Add(piOpportunityType)
        ' OpportunityCode is key position 7 and required, with a limit of 8000 characters. It is
        ' the only key field stored as free text of that length.
        Dim piOpportunityCode As New Core.StringValuePropertyInfo
                With piOpportunityCode
                    .Name = "OpportunityCode"
                    .ColumnName = "OPPORTUNITY_CODE"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Opportunity Code"
                    .Description = "Opportunity Code"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 7
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 8000
                    
                End With
                oSchema.Add(piOpportunityCode)
        ' OpportunityStatus is an optional string of up to 24 characters.
        Dim piOpportunityStatus As New Core.StringValuePropertyInfo
                With piOpportunityStatus
                    .Name = "OpportunityStatus"
                    .ColumnName = "OPPORTUNITY_STATUS"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Opportunity Status"
                    .Description = "Opportunity Status"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 24
                    
                End With
                oSchema.Add(piOpportunityStatus)
        ' Description allows up to 8000 characters, the same limit as OpportunityCode and
        ' ReferredByName.
        Dim piDescription As New Core.StringValuePropertyInfo
                With piDescription
                    .Name = "Description"
                    .ColumnName = "DESCRIPTION"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Description"
                    .Description = "Description"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 8000
                    
                End With
                oSchema.Add(piDescription)
        ' Date properties set no MaxLength and no range, so no bounds are set here for them.
        Dim piDateAdded As New Core.DateValuePropertyInfo
                With piDateAdded
                    .Name = "DateAdded"
                    .ColumnName = "DATE_ADDED"
                    .Type = GetType(Date)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Date Added"
                    .Description = "Date Added"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    
                End With
                oSchema.Add(piDateAdded)
        ' LeadSource is optional, with a 24-character limit.
        Dim piLeadSource As New Core.StringValuePropertyInfo
                With piLeadSource
                    .Name = "LeadSource"
                    .ColumnName = "LEAD_SOURCE"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Lead Source"
                    .Description = "Lead Source"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 24
                    
                End With
                oSchema.Add(piLeadSource)
        ' OpportunityDate is an optional date with no bounds, like DateAdded.
        Dim piOpportunityDate As New Core.DateValuePropertyInfo
                With piOpportunityDate
                    .Name = "OpportunityDate"
                    .ColumnName = "OPPORTUNITY_DATE"
                    .Type = GetType(Date)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Opportunity Date"
                    .Description = "Opportunity Date"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    
                End With
                oSchema.Add(piOpportunityDate)
        ' CloseDate is an optional date with no default value.
        Dim piCloseDate As New Core.DateValuePropertyInfo
                With piCloseDate
                    .Name = "CloseDate"
                    .ColumnName = "CLOSE_DATE"
                    .Type = GetType(Date)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Close Date"
                    .Description = "Close Date"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    
                End With
                oSchema.Add(piCloseDate)
        ' Probability is a string of up to 24 characters, not a number, so no numeric range
        ' applies to it.
        Dim piProbability As New Core.StringValuePropertyInfo
                With piProbability
                    .Name = "Probability"
                    .ColumnName = "PROBABILITY"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Probability"
                    .Description = "Probability"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 24
                    
                End With
                oSchema.Add(piProbability)
        ' ProjectBudget is also a string, limited to 6 characters. A value of 1234567 written as
        ' text, for example, is over the limit.
        Dim piProjectBudget As New Core.StringValuePropertyInfo
                With piProjectBudget
                    .Name = "ProjectBudget"
                    .ColumnName = "PROJECT_BUDGET"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Project Budget"
                    .Description = "Project Budget"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 6
                    
                End With
                oSchema.Add(piProjectBudget)
        ' ReferredByName is an optional string of up to 8000 characters.
        Dim piReferredByName As New Core.StringValuePropertyInfo
                With piReferredByName
                    .Name = "ReferredByName"
                    .ColumnName = "REFERRED_BY_NAME"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Referred By Name"
                    .Description = "Referred By Name"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 8000
                    
                End With
                oSchema.Add(piReferredByName)
        ' ReferredByMid uses a 12-character limit, the same as the other Mid-style identifiers in
        ' this schema.
        Dim piReferredByMid As New Core.StringValuePropertyInfo
                With piReferredByMid
                    .Name = "ReferredByMid"
                    .ColumnName = "REFERRED_BY_MID"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Referred By Mid"
                    .Description = "Referred By Mid"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 12
                    
                End With
                oSchema.Add(piReferredByMid)
        ' ReferredBySid uses the 0 to 999 range and default 0, like the other Sid fields.
        Dim piReferredBySid As New Core.IntegerValuePropertyInfo
                With piReferredBySid
                    .Name = "ReferredBySid"
                    .ColumnName = "REFERRED_BY_SID"
                    .Type = GetType(Integer)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Referred By Sid"
                    .Description = "Referred By Sid"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .DefaultValue = 0
                    .MinValue = 0
                    .MaxValue = 999
                    
                End With
                oSchema.Add(piReferredBySid)
        ' NextStep is an optional string of up to 24 characters.
        Dim piNextStep As New Core.StringValuePropertyInfo
                With piNextStep
                    .Name = "NextStep"
                    .ColumnName = "NEXT_STEP"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Next Step"
                    .Description = "Next Step"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 24
                    
                End With
                oSchema.Add(piNextStep)
        ' NextStepUpdateDate is an optional, unbounded date.
        Dim piNextStepUpdateDate As New Core.DateValuePropertyInfo
                With piNextStepUpdateDate
                    .Name = "NextStepUpdateDate"
                    .ColumnName = "NEXT_STEP_UPDATE_DATE"
                    .Type = GetType(Date)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Next Step Update Date"
                    .Description = "Next Step Update Date"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    
                End With
                oSchema.Add(piNextStepUpdateDate)
        ' StaffUserId allows up to 80 characters, the same as PersonContacted.
        Dim piStaffUserId As New Core.StringValuePropertyInfo
                With piStaffUserId
                    .Name = "StaffUserId"
                    .ColumnName = "STAFF_USER_ID"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Staff User Id"
                    .Description = "Staff User Id"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 80
                    
                End With
                oSchema.Add(piStaffUserId)
        ' CustomerActivityId is required and has a Long range up to 999999999999, but its
        ' KeyPosition is 0, so Fill does not filter on it. Its property Name does not match its
        ' column CUS_ACTIVITY_ID, which works because mapping goes through ColumnName.
        Dim piCustomerActivityId As New Core.LongValuePropertyInfo
                With piCustomerActivityId
                    .Name = "CustomerActivityId"
                    .ColumnName = "CUS_ACTIVITY_ID"
                    .Type = GetType(Long)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Cus Activity Id"
                    .Description = "Cus Activity Id"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .DefaultValue = 0
                    .MinValue = 0
                    .MaxValue = 999999999999
                    
                End With
                oSchema.Add(piCustomerActivityId)
        ' PersonContacted is optional, with an 80-character limit.
        Dim piPersonContacted As New Core.StringValuePropertyInfo
                With piPersonContacted
                    .Name = "PersonContacted"
                    .ColumnName = "PERSON_CONTACTED"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Person Contacted"
                    .Description = "Person Contacted"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 80
                    
                End With
                oSchema.Add(piPersonContacted)
        ' CallTypeCode allows up to 50 characters, the same as CallTopicSubcode.
        Dim piCallTypeCode As New Core.StringValuePropertyInfo
                With piCallTypeCode
                    .Name = "CallTypeCode"
                    .ColumnName = "CALL_TYPE_CODE"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Call Type Code"
                    .Description = "Call Type Code"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 50
                    
                End With
                oSchema.Add(piCallTypeCode)
        ' FollowupDate is an optional, unbounded date.
        Dim piFollowupDate As New Core.DateValuePropertyInfo
                With piFollowupDate
                    .Name = "FollowupDate"
                    .ColumnName = "FOLLOWUP_DATE"
                    .Type = GetType(Date)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Followup Date"
                    .Description = "Followup Date"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    
                End With
                oSchema.Add(piFollowupDate)
        ' CallTopicCode is optional, with a 24-character limit.
        Dim piCallTopicCode As New Core.StringValuePropertyInfo
                With piCallTopicCode
                    .Name = "CallTopicCode"
                    .ColumnName = "CALL_TOPIC_CODE"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Call Topic Code"
                    .Description = "Call Topic Code"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 24
                    
                End With
                oSchema.Add(piCallTopicCode)
        ' CallTopicSubcode is optional, with a 50-character limit.
        Dim piCallTopicSubcode As New Core.StringValuePropertyInfo
                With piCallTopicSubcode
                    .Name = "CallTopicSubcode"
                    .ColumnName = "CALL_TOPIC_SUBCODE"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Call Topic Subcode"
                    .Description = "Call Topic Subcode"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .MaxLength = 50
                    
                End With
                oSchema.Add(piCallTopicSubcode)
        ' ActivityDate is the only date marked required, and it is not part of the key.
        Dim piActivityDate As New Core.DateValuePropertyInfo
                With piActivityDate
                    .Name = "ActivityDate"
                    .ColumnName = "ACTIVITY_DATE"
                    .Type = GetType(Date)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Activity Date"
                    .Description = "Activity Date"
                    .IsValueType = True
                    .IsRequired = True
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    
                End With
                oSchema.Add(piActivityDate)
        ' ActivityText sets no MaxLength, unlike the other string properties.
        Dim piActivityText As New Core.StringValuePropertyInfo
                With piActivityText
                    .Name = "ActivityText"
                    .ColumnName = "ACTIVITY_TEXT"
                    .Type = GetType(String)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Activity Text"
                    .Description = "Activity Text"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    
                End With
                oSchema.Add(piActivityText)
        ' ResolvedFlag is the only Boolean property, and it defaults to False when no value is
        ' supplied.
        Dim piResolvedFlag As New Core.BooleanValuePropertyInfo
                With piResolvedFlag
                    .Name = "ResolvedFlag"
                    .ColumnName = "RESOLVED_FLAG"
                    .Type = GetType(Boolean)
                    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
                    .Caption = "Resolved Flag"
                    .Description = "Resolved Flag"
                    .IsValueType = True
                    .IsRequired = False
                    .Unicode = False
                    .KeyPosition = 0
                    .AccessModifier = CALNENIX.Enumerations.AccessModifiers.MustSetDuringCreate
                    .DefaultValue = False
                    
                End With
                oSchema.Add(piResolvedFlag)
    ' The schema takes effect only once it is added to Schemas. Properties built above but never
    ' added to oSchema would be left out of the mapping.
    Me.Schemas.Add(oSchema)
	End Sub

  ''' <summary>
  ''' Gives data binding the item's property list without needing an instance. It looks up the
  ''' concrete item class, then calls that class's own public shared PropertyDescriptors method if
  ''' it has one.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim t As Type = CALNENIX.[Global].App.GetAPITypeForInterface(GetType(Global.CALNENIX.API.User.UserDefinedInfo.IUserDefinedOppTaskView))
    ' FlattenHierarchy also finds a public static PropertyDescriptors declared on a base class of
    ' the resolved item type, not only on the type itself.
    Dim mi As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
    ' When no such method exists, it falls back to the standard TypeDescriptor description of the
    ' resolved type's properties.
    If mi Is Nothing Then
      Return System.ComponentModel.TypeDescriptor.GetProperties(t)
    End If
    ' Nothing is the target because the method is static, and Nothing is the argument list because
    ' it takes no parameters. The result is cast to PropertyDescriptorCollection, so any other
    ' return type raises InvalidCastException.
    Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
  End Function
End Class
End Namespace
