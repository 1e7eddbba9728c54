' Holds a typed list of rows from the USR_OPP_ACTIVITY_VW database view, where each row pairs
' opportunity fields with customer activity fields, exposed through
' IUserDefinedOppActivityViewList. InitializeClass names the list and resolves the concrete list
' and item types registered for the two interfaces. InitializeSchema then builds the column
' mapping, and it reads _ListInterface, so it depends on InitializeClass having run first. Fill
' with four arguments replaces the filter with the four key values before it calls the base Fill.
' Add, AddNew, CreateNew and Remove wrap the untyped base members so that callers only handle
' IUserDefinedOppActivityView, and the shared PropertyDescriptors describes the item type without
' needing an instance.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' Marked Serializable and paired with the SerializationInfo constructor below, so the runtime
''' formatter can save and restore the collection through the base class's serialization support.
''' </summary>
<Serializable()> _
Public Class UserDefinedOppActivityViewList
	Inherits BusinessObjectCollection
	Implements IUserDefinedOppActivityViewList

    ''' <summary>
    ''' Leaves all setup to the base constructor, which gives the list no organization scope, name
    ''' or parent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Scopes the list to an organization and organization unit by passing both identifiers
    ''' straight to the base.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Passes a name and an owning business object to the base. A non-empty name given here is
    ''' kept, because InitializeClass only supplies a default name when Name is empty.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.new(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor with the signature the .NET formatter looks for. If it is
    ''' removed, restoring a serialized instance fails because no matching constructor can be found.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.new(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()

        ' Only fills in the default name when none was set, so a name passed through the
        ' Name/ParentObject constructor survives initialization.
        If Me.Name.Length = 0 Then Me.Name = "UserDefinedOppActivityViewList"

        ' Places the list in the User namespace of the enumeration rather than a core namespace.
        Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User

        ' Records the list interface first, because InitializeSchema later uses its FullName as
        ' the schema name.
        Me._ListInterface = GetType(IUserDefinedOppActivityViewList)
        ' Resolves the concrete class registered for the list interface, so a different
        ' implementation can be plugged in without changing this code.
        Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)

        ' The item interface decides what CreateNew and Item cast to. The type registered for it
        ' must implement IUserDefinedOppActivityView, or those casts throw InvalidCastException.
        Me._ItemInterface = GetType(IUserDefinedOppActivityView)
        ' Resolves the concrete item class through the same registry lookup used for the list
        ' type.
        Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)

    End Sub

    ''' <summary>
    ''' Returns Nothing for an index out of range instead of throwing. For example, with 3 items,
    ''' index 3 and index -1 both yield Nothing, and index 2 yields the last item cast to the item
    ''' interface.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal nIndex As Int32) As IUserDefinedOppActivityView Implements IUserDefinedOppActivityViewList.Item
        Get
            ' And does not short-circuit, so both comparisons are always evaluated. That is
            ' harmless here because both are plain integer tests.
            If nIndex >= 0 And nIndex < Me.Items.Count Then
                Return CType(MyBase.Item(nIndex), IUserDefinedOppActivityView)
            End If

            Return Nothing
        End Get

    End Property

    ''' <summary>
    ''' Loads the rows for one opportunity. It clears any earlier filter criteria first so they
    ''' cannot narrow this query, then adds all four key columns as strings, then runs the base
    ''' parameterless Fill with that filter. All four criteria are always added, even when a string
    ''' argument is empty.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, ByVal OpportunityCode As String) Implements IUserDefinedOppActivityViewList.Fill
        Me.Filter.Reset()
        Me.Filter.Add("MasterCustomerId", MasterCustomerId)
        ' Numeric keys go into the filter as text. For example, a SubcustomerId of 0 becomes "0"
        ' and an OpportunityId of 123456 becomes "123456".
        Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
        Me.Filter.Add("OpportunityId", CStr(OpportunityId))
        Me.Filter.Add("OpportunityCode", OpportunityCode)
        ' Runs the actual load, which uses the filter just built.
        Me.Fill()
    End Sub

    ''' <summary>
    ''' Returns the new item's index, computed as Count - 1 after the base add. This relies on the
    ''' base appending at the end: with 2 items, the add makes Count 3 and the method returns 2.
    ''' </summary>
    Public Overridable Function Add(ByVal Item As IUserDefinedOppActivityView) As Integer Implements IUserDefinedOppActivityViewList.Add
        MyBase.Add(Item)
        Return (Me.Count - 1)
    End Function

    ''' <summary>
    ''' Creates an item, appends it, then reads it back by the returned index. The caller therefore
    ''' receives the same instance that now sits in the list, already typed as the item interface.
    ''' </summary>
    Public Overridable Function AddNew() As IUserDefinedOppActivityView Implements IUserDefinedOppActivityViewList.AddNew
        Return Me.Item(Add(Me.CreateNew()))
    End Function

    ''' <summary>
    ''' The base creates an untyped instance of the resolved item type, and this casts it. The cast
    ''' throws if the registered type does not implement IUserDefinedOppActivityView.
    ''' </summary>
    Public Function CreateNew() As IUserDefinedOppActivityView Implements IUserDefinedOppActivityViewList.CreateNew
        Return CType(MyBase.BaseCreateNew(), IUserDefinedOppActivityView)
    End Function

    ''' <summary>
    ''' Typed wrapper that hands the item to the base Remove unchanged.
    ''' </summary>
    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedOppActivityView) Implements IUserDefinedOppActivityViewList.Remove
        MyBase.Remove(Item)
    End Sub

    ''' <summary>
    ''' Builds one schema that maps every item property to a column of the USR_OPP_ACTIVITY_VW view.
    ''' Each entry fixes a CLR type, a required flag, a key position, and a length or numeric range.
    ''' Key positions 1, 2, 5 and 7 go to MasterCustomerId, SubcustomerId, OpportunityId and
    ''' OpportunityCode, the same four columns the Fill overload filters on. Every other column uses
    ''' key position 0.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        Dim s As ISchema = New Schema
        s.Name = Me._ListInterface.FullName
        s.ItemCaption = "USR_OPP_ACTIVITY_VW"
        s.TableName = "USR_OPP_ACTIVITY_VW"
        ' Declares the source as a view rather than a table.
        s.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View

        ' Declared as the interface, so members that only exist on ValuePropertyInfo or its
        ' subclasses are reached through casts. Each cast must match the concrete class created
        ' just before it, or it throws InvalidCastException.
        Dim p As IValuePropertyInfo
        p = New StringValuePropertyInfo
        With p
            .Name = "MasterCustomerId"
            .ColumnName = "MASTER_CUSTOMER_ID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Master Customer Id"
            .Description = "Master Customer Id"
            .IsValueType = True
            .IsRequired = True
            ' Unicode is set False on every column in this schema, marking the strings as
            ' non-Unicode.
            CType(p, ValuePropertyInfo).Unicode = False
            ' First key column; the key positions used in this schema are 1, 2, 5 and 7.
            CType(p, ValuePropertyInfo).KeyPosition = 1
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            ' Limits MasterCustomerId to 12 characters, the same limit used for ContactMid and
            ' ReferredByMid.
            CType(p, StringValuePropertyInfo).MaxLength = 12
        End With
        s.Add(p)


        ' Integer columns get a default and an inclusive range; for SubcustomerId these are a
        ' default of 0 and a range of 0 to 999.
        p = New IntegerValuePropertyInfo
        With p
            .Name = "SubcustomerId"
            .ColumnName = "SUB_CUSTOMER_ID"
            .Type = GetType(System.Int32)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Sub Customer Id"
            .Description = "Sub Customer Id"
            .IsValueType = True
            .IsRequired = True
            CType(p, ValuePropertyInfo).Unicode = False
            ' Second key column, and the only integer key.
            CType(p, ValuePropertyInfo).KeyPosition = 2
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, IntegerValuePropertyInfo).DefaultValue = 0
            CType(p, IntegerValuePropertyInfo).MinValue = 0
            CType(p, IntegerValuePropertyInfo).MaxValue = 999
        End With
        s.Add(p)


        ' Optional column with key position 0, so it takes no part in the row key.
        p = New StringValuePropertyInfo
        With p
            .Name = "ContactMid"
            .ColumnName = "CONTACT_MID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Contact Mid"
            .Description = "Contact Mid"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 12
        End With
        s.Add(p)


        p = New IntegerValuePropertyInfo
        With p
            .Name = "ContactSid"
            .ColumnName = "CONTACT_SID"
            .Type = GetType(System.Int32)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Contact Sid"
            .Description = "Contact Sid"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, IntegerValuePropertyInfo).DefaultValue = 0
            CType(p, IntegerValuePropertyInfo).MinValue = 0
            CType(p, IntegerValuePropertyInfo).MaxValue = 999
        End With
        s.Add(p)


        ' Declared as a Long property because its upper bound, 999999999999, is above the Int32
        ' maximum of 2,147,483,647.
        p = New LongValuePropertyInfo
        With p
            .Name = "OpportunityId"
            .ColumnName = "OPPORTUNITY_ID"
            .Type = GetType(System.Int64)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Opportunity Id"
            .Description = "Opportunity Id"
            .IsValueType = True
            .IsRequired = True
            CType(p, ValuePropertyInfo).Unicode = False
            ' Third key column, at position 5.
            CType(p, ValuePropertyInfo).KeyPosition = 5
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, LongValuePropertyInfo).DefaultValue = 0
            CType(p, LongValuePropertyInfo).MinValue = 0
            ' Twelve nines, which fits easily in Int64; CustomerActivityId uses the same bound.
            CType(p, LongValuePropertyInfo).MaxValue = 999999999999
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "OpportunityType"
            .ColumnName = "OPPORTUNITY_TYPE"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Opportunity Type"
            .Description = "Opportunity Type"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 24
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "OpportunityCode"
            .ColumnName = "OPPORTUNITY_CODE"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Opportunity Code"
            .Description = "Opportunity Code"
            .IsValueType = True
            .IsRequired = True
            CType(p, ValuePropertyInfo).Unicode = False
            ' Fourth key column, at position 7. It is a required string of up to 8000 characters.
            CType(p, ValuePropertyInfo).KeyPosition = 7
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 8000
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "OpportunityStatus"
            .ColumnName = "OPPORTUNITY_STATUS"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Opportunity Status"
            .Description = "Opportunity Status"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 24
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "Description"
            .ColumnName = "DESCRIPTION"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Description"
            .Description = "Description"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 8000
        End With
        s.Add(p)


        ' Date columns set no length, range or default; only their type, required flag and key
        ' position are given.
        p = New DateValuePropertyInfo
        With p
            .Name = "DateAdded"
            .ColumnName = "DATE_ADDED"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Date Added"
            .Description = "Date Added"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "LeadSource"
            .ColumnName = "LEAD_SOURCE"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Lead Source"
            .Description = "Lead Source"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 24
        End With
        s.Add(p)


        p = New DateValuePropertyInfo
        With p
            .Name = "OpportunityDate"
            .ColumnName = "OPPORTUNITY_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Opportunity Date"
            .Description = "Opportunity Date"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
        End With
        s.Add(p)


        p = New DateValuePropertyInfo
        With p
            .Name = "CloseDate"
            .ColumnName = "CLOSE_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Close Date"
            .Description = "Close Date"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
        End With
        s.Add(p)


        ' Probability is stored as text of up to 24 characters, not as a number, so no numeric
        ' range is applied to it.
        p = New StringValuePropertyInfo
        With p
            .Name = "Probability"
            .ColumnName = "PROBABILITY"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Probability"
            .Description = "Probability"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 24
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            ' ProjectBudget is also text, capped at 6 characters.
            .Name = "ProjectBudget"
            .ColumnName = "PROJECT_BUDGET"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Project Budget"
            .Description = "Project Budget"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 6
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "ReferredByName"
            .ColumnName = "REFERRED_BY_NAME"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Referred By Name"
            .Description = "Referred By Name"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 8000
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "ReferredByMid"
            .ColumnName = "REFERRED_BY_MID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Referred By Mid"
            .Description = "Referred By Mid"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 12
        End With
        s.Add(p)


        p = New IntegerValuePropertyInfo
        With p
            .Name = "ReferredBySid"
            .ColumnName = "REFERRED_BY_SID"
            .Type = GetType(System.Int32)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Referred By Sid"
            .Description = "Referred By Sid"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, IntegerValuePropertyInfo).DefaultValue = 0
            CType(p, IntegerValuePropertyInfo).MinValue = 0
            CType(p, IntegerValuePropertyInfo).MaxValue = 999
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "NextStep"
            .ColumnName = "NEXT_STEP"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Next Step"
            .Description = "Next Step"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 24
        End With
        s.Add(p)


        p = New DateValuePropertyInfo
        With p
            .Name = "NextStepUpdateDate"
            .ColumnName = "NEXT_STEP_UPDATE_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Next Step Update Date"
            .Description = "Next Step Update Date"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "StaffUserId"
            .ColumnName = "STAFF_USER_ID"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Staff User Id"
            .Description = "Staff User Id"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 80
        End With
        s.Add(p)


        ' CUS_ACTIVITY_ID is bound to the longer property name CustomerActivityId, because each
        ' property is matched to its column by ColumnName, not by its own name.
        p = New LongValuePropertyInfo
        With p
            .Name = "CustomerActivityId"
            .ColumnName = "CUS_ACTIVITY_ID"
            .Type = GetType(System.Int64)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Cus Activity Id"
            .Description = "Cus Activity Id"
            .IsValueType = True
            ' Required but given key position 0, so it must have a value yet is not part of the
            ' key built from positions 1, 2, 5 and 7.
            .IsRequired = True
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, LongValuePropertyInfo).DefaultValue = 0
            CType(p, LongValuePropertyInfo).MinValue = 0
            CType(p, LongValuePropertyInfo).MaxValue = 999999999999
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "PersonContacted"
            .ColumnName = "PERSON_CONTACTED"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Person Contacted"
            .Description = "Person Contacted"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 80
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "CallTypeCode"
            .ColumnName = "CALL_TYPE_CODE"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Call Type Code"
            .Description = "Call Type Code"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 50
        End With
        s.Add(p)


        p = New DateValuePropertyInfo
        With p
            .Name = "FollowupDate"
            .ColumnName = "FOLLOWUP_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Followup Date"
            .Description = "Followup Date"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "CallTopicCode"
            .ColumnName = "CALL_TOPIC_CODE"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Call Topic Code"
            .Description = "Call Topic Code"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 24
        End With
        s.Add(p)


        p = New StringValuePropertyInfo
        With p
            .Name = "CallTopicSubcode"
            .ColumnName = "CALL_TOPIC_SUBCODE"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Call Topic Subcode"
            .Description = "Call Topic Subcode"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            CType(p, StringValuePropertyInfo).MaxLength = 50
        End With
        s.Add(p)


        p = New DateValuePropertyInfo
        With p
            .Name = "ActivityDate"
            .ColumnName = "ACTIVITY_DATE"
            .Type = GetType(System.DateTime)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Activity Date"
            .Description = "Activity Date"
            .IsValueType = True
            ' ActivityDate is the only required date column in the schema.
            .IsRequired = True
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
        End With
        s.Add(p)


        ' No MaxLength is assigned here, unlike the other string columns, so this column uses
        ' whatever StringValuePropertyInfo provides by default.
        p = New StringValuePropertyInfo
        With p
            .Name = "ActivityText"
            .ColumnName = "ACTIVITY_TEXT"
            .Type = GetType(System.String)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Activity Text"
            .Description = "Activity Text"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
        End With
        s.Add(p)


        p = New BooleanValuePropertyInfo
        With p
            .Name = "ResolvedFlag"
            .ColumnName = "RESOLVED_FLAG"
            .Type = GetType(System.Boolean)
            .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
            .Caption = "Resolved Flag"
            .Description = "Resolved Flag"
            .IsValueType = True
            .IsRequired = False
            CType(p, ValuePropertyInfo).Unicode = False
            CType(p, ValuePropertyInfo).KeyPosition = 0
            .AccessModifier = CALNENIX.Enumerations.AccessModifiers.Assembly
            ' A boolean default is given only for ResolvedFlag, and it is False.
            CType(p, BooleanValuePropertyInfo).DefaultValue = False
        End With
        s.Add(p)


        ' The schema is registered only after every property has been added, so it is complete
        ' when it joins Schemas.
        Me.Schemas.Add(s)

    End Sub

    ''' <summary>
    ''' Shared and Shadows, so it hides any base shared method of the same name and can be called
    ''' without an instance. It resolves the concrete item type and prefers that type's own public
    ''' shared PropertyDescriptors method, including one inherited from a base class because of
    ''' FlattenHierarchy. If no such method exists, it falls back to standard component-model
    ''' reflection.
    ''' </summary>
    Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
        Dim t As Type
        Dim oMI As System.Reflection.MethodInfo

        ' Resolves the concrete class registered for the item interface. The descriptors therefore
        ' describe the plugged-in item implementation, not the interface.
        t = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedOppActivityView))
        oMI = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
        If oMI Is Nothing Then
            ' Fallback when the item type defines no static PropertyDescriptors: standard
            ' TypeDescriptor reflection over the concrete item type.
            Return System.ComponentModel.TypeDescriptor.GetProperties(t)
        Else
            ' A Nothing target is correct because the method is static, and Nothing as the
            ' argument list matches a method with no parameters. The result is cast to a
            ' descriptor collection, and that cast fails if the method returns some other type.
            Return CType(oMI.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
        End If
    End Function

End Class
End Namespace
