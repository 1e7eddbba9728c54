' Extends the inherited customer-activity business object with extra user-defined fields by
' overriding schema initialization; the four constructors only forward their arguments to the base
' class. InitializeSchema first lets the base class build its schema, then marks the schema as a
' table and appends one property descriptor per extra field. These descriptors cover code fields
' bound to a subsystem and code type, a date, bounded strings, bounded integer and long values,
' and a child list joined on CustomerActivityId. Each descriptor is fully configured inside its
' With block before it is added to the schema.
Imports System
Imports System.Runtime.Serialization

Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.API.User.UserDefinedInfo
Imports CALNENIX.Enumerations

Namespace CustomerInfo
''' <summary>
''' Marked serializable so the runtime serializer can carry instances; the constructor that takes
''' SerializationInfo and StreamingContext is the matching restore path and leaves all field
''' restoration to the base class.
''' </summary>
<Serializable()> _
Public Class CustomerActivities
    Inherits CALNENIX.API.Base.CustomerInfo.CustomerActivities

    ''' <summary>
    ''' Implement CustomerActivities constructors.
    ''' </summary>
    Public Sub New()
        ' Parameterless construction adds no state of its own; everything comes from the base
        ' class.
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The organization id and org unit id reach the base constructor unchanged, with no validation
    ''' here.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub
    ''' <summary>
    ''' The name and owning business object go straight to the base class, which decides how the
    ''' parent link is kept.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub
    ''' <summary>
    ''' Deserialization constructor; it must keep this exact signature for the serializer to find
    ''' it, and it forwards both arguments untouched.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


    ''' <summary>
    ''' Initialize Schema table and column definitions.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        ' The base schema is built first, so its inherited columns are in place before the
        ' user-defined entries below are added after them.
        MyBase.InitializeSchema()


        With Me.Schema
            ' The database object type is set after the base call, so this value is the one left
            ' in place for this class.
            .DatabaseObjectType = DatabaseObjectTypeEnum.Table

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedCallerRelation As New CodePropertyInfo
            ' Code fields use CodePropertyInfo with both Type and PropertyType set to AppCode.
            ' Every column entry in this method is optional, non-Unicode, has KeyPosition 0 and
            ' Protected access. Only the kind-specific settings that follow differ between
            ' entries.
            With piInTSSUserDefinedCallerRelation
                .Name = "UserDefinedCallerRelation"
                .ColumnName = "USR_CALLER_RELATION"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.AppCode
                .Caption = "Caller Relation"
                .Description = "Caller Relation"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                ' Each code field carries two parameters: Subsystem is always USR, and Type names
                ' the code set, here RELATIONSHIP. The third argument is False on every parameter
                ' in this method.
                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "RELATIONSHIP", False))

            End With
            ' The descriptor is added only after its With block finishes, so the schema receives
            ' it fully configured.
            .Add(piInTSSUserDefinedCallerRelation)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedComplexity As New CodePropertyInfo
            ' Same code-field pattern as the caller relation, pointed at the COMPLEXITY code type.
            With piInTSSUserDefinedComplexity
                .Name = "UserDefinedComplexity"
                .ColumnName = "USR_COMPLEXITY"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.AppCode
                .Caption = "Complexity"
                .Description = "Complexity"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "COMPLEXITY", False))

            End With
            .Add(piInTSSUserDefinedComplexity)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedEntryDate As New DateValuePropertyInfo
            ' The only date field: a DateValuePropertyInfo of type DateTime with PropertyType
            ' DataValue rather than AppCode. No range or default value is set for it.
            With piInTSSUserDefinedEntryDate
                .Name = "UserDefinedEntryDate"
                .ColumnName = "USR_ENTRY_DATE"
                .Type = GetType(DateTime)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Entry Date"
                .Description = "Entry Date"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected
            End With
            .Add(piInTSSUserDefinedEntryDate)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedHighroadMessageId As New StringValuePropertyInfo
            ' String fields use StringValuePropertyInfo with PropertyType DataValue; their length
            ' limit is the only setting beyond the shared ones.
            With piInTSSUserDefinedHighroadMessageId
                .Name = "UserDefinedHighroadMessageId"
                .ColumnName = "USR_HIGHROAD_MESSAGE_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Highroad Message Id"
                .Description = "Highroad Message Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                ' 8000 is the length cap used by most string fields here; only
                ' UserDefinedOpportunity uses a different cap.
                .MaxLength = 8000

            End With
            .Add(piInTSSUserDefinedHighroadMessageId)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedHighroadMessageSubject As New StringValuePropertyInfo
            ' The message subject follows the same string pattern and the same 8000 cap as the
            ' message id.
            With piInTSSUserDefinedHighroadMessageSubject
                .Name = "UserDefinedHighroadMessageSubject"
                .ColumnName = "USR_HIGHROAD_MESSAGE_SUBJECT"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Highroad Message Subject"
                .Description = "Highroad Message Subject"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .MaxLength = 8000

            End With
            .Add(piInTSSUserDefinedHighroadMessageSubject)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedHighroadSocialShareLinkClicks As New IntegerValuePropertyInfo
            ' Integer counters use IntegerValuePropertyInfo with a symmetric range and no default
            ' value, unlike the long field further down.
            With piInTSSUserDefinedHighroadSocialShareLinkClicks
                .Name = "UserDefinedHighroadSocialShareLinkClicks"
                .ColumnName = "USR_HIGHROAD_SOCIAL_SHARE_LINK_CLICKS"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Highroad Social Share Link Clicks"
                .Description = "Highroad Social Share Link Clicks"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                ' The bounds allow at most nine digits either side of zero: 999999999 is accepted,
                ' 1000000000 falls outside MaxValue. The space after the minus sign does not
                ' change the literal; it is still negative.
                .MinValue = - 999999999
                .MaxValue = 999999999

            End With
            .Add(piInTSSUserDefinedHighroadSocialShareLinkClicks)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedLocation As New CodePropertyInfo
            ' The Location field looks up the CHAPTER code type, so the column name and the code
            ' type name are not the same word.
            With piInTSSUserDefinedLocation
                .Name = "UserDefinedLocation"
                .ColumnName = "USR_LOCATION"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.AppCode
                .Caption = "Location"
                .Description = "Location"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "CHAPTER", False))

            End With
            .Add(piInTSSUserDefinedLocation)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedMemStatus As New CodePropertyInfo
            ' Same code-field pattern, bound to the MEM_STATUS code type.
            With piInTSSUserDefinedMemStatus
                .Name = "UserDefinedMemStatus"
                .ColumnName = "USR_MEM_STATUS"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.AppCode
                .Caption = "Mem Status"
                .Description = "Mem Status"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "MEM_STATUS", False))

            End With
            .Add(piInTSSUserDefinedMemStatus)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedOpportunityCode As New StringValuePropertyInfo
            ' Opportunity code is plain text with the 8000 cap, not a code lookup, even though its
            ' name contains "Code".
            With piInTSSUserDefinedOpportunityCode
                .Name = "UserDefinedOpportunityCode"
                .ColumnName = "USR_OPPORTUNITY_CODE"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Opportunity Code"
                .Description = "Opportunity Code"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .MaxLength = 8000

            End With
            .Add(piInTSSUserDefinedOpportunityCode)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedOrderNum As New StringValuePropertyInfo
            ' The order number is stored as a string, not a number, so its limit is a character
            ' count of 8000.
            With piInTSSUserDefinedOrderNum
                .Name = "UserDefinedOrderNum"
                .ColumnName = "USR_ORDER_NUM"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Order Num"
                .Description = "Order Num"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .MaxLength = 8000

            End With
            .Add(piInTSSUserDefinedOrderNum)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedPrimaryCareGiver As New StringValuePropertyInfo
            ' Same string pattern with the 8000 cap.
            With piInTSSUserDefinedPrimaryCareGiver
                .Name = "UserDefinedPrimaryCareGiver"
                .ColumnName = "USR_PRIMARY_CARE_GIVER"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Primary Care Giver"
                .Description = "Primary Care Giver"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .MaxLength = 8000

            End With
            .Add(piInTSSUserDefinedPrimaryCareGiver)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedPriority As New CodePropertyInfo
            ' Same code-field pattern, bound to the PRIORITY code type.
            With piInTSSUserDefinedPriority
                .Name = "UserDefinedPriority"
                .ColumnName = "USR_PRIORITY"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.AppCode
                .Caption = "Priority"
                .Description = "Priority"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
                .Parameters.Add(New CodeParameter("Type", "PRIORITY", False))

            End With
            .Add(piInTSSUserDefinedPriority)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedProposalId As New StringValuePropertyInfo
            ' The proposal id is a string field with the 8000 cap, like the other ids here.
            With piInTSSUserDefinedProposalId
                .Name = "UserDefinedProposalId"
                .ColumnName = "USR_PROPOSAL_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Proposal Id"
                .Description = "Proposal Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .MaxLength = 8000

            End With
            .Add(piInTSSUserDefinedProposalId)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedOpportunity As New StringValuePropertyInfo
            ' String field whose cap differs from the other strings in this method.
            With piInTSSUserDefinedOpportunity
                .Name = "UserDefinedOpportunity"
                .ColumnName = "USR_OPPORTUNITY"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Opportunity"
                .Description = "Opportunity"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                ' A 24-character limit: for example, a 25-character opportunity value is one
                ' character over this MaxLength.
                .MaxLength = 24

            End With
            .Add(piInTSSUserDefinedOpportunity)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedObritecPlan As New LongValuePropertyInfo
            ' The only LongValuePropertyInfo here and the only entry that sets a DefaultValue.
            With piInTSSUserDefinedObritecPlan
                .Name = "UserDefinedObritecPlan"
                .ColumnName = "USR_OBRITEC_PLAN"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Obritec Plan"
                .Description = "Obritec Plan"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                ' Default 0 sits on the lower bound, so an unset value still falls inside the
                ' range below.
                .DefaultValue = 0
                .MinValue = 0L
                ' The range is 0 to 999999999999, twelve digits with no negatives; unlike the
                ' integer fields, -1 is outside it.
                .MaxValue = 999999999999L

            End With
            .Add(piInTSSUserDefinedObritecPlan)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedLinkedOrderCount As New IntegerValuePropertyInfo
            ' Same range as the share-link click counter: plus or minus 999999999, with no default
            ' set.
            With piInTSSUserDefinedLinkedOrderCount
                .Name = "UserDefinedLinkedOrderCount"
                .ColumnName = "USR_LINKED_ORDER_COUNT"
                .Type = GetType(Integer)
                .PropertyType = PropertyTypeEnum.DataValue
                .Caption = "Linked Order Count"
                .Description = "Linked Order Count"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Protected

                .MinValue = - 999999999
                .MaxValue = 999999999

            End With
            .Add(piInTSSUserDefinedLinkedOrderCount)
            '------------------------------------------------------------------------------

            '+ Property: Property Initialization
            '------------------------------------------------------------------------------
            Dim piInTSSUserDefinedCustomerActivityOrders As New ListPropertyInfo
            ' A ListPropertyInfo describes a child collection, not a column, so no ColumnName,
            ' length or range is set. IsRequired, Unicode and KeyPosition are left unset on this
            ' entry as well.
            With piInTSSUserDefinedCustomerActivityOrders
                .Name = "UserDefinedCustomerActivityOrders"

                ' The property type is the collection interface, and the same interface is given
                ' below as the relationship's target collection.
                .Type = GetType(IUserDefinedCustomerActivityOrders)
                .PropertyType = PropertyTypeEnum.ChildObjectsList

                .IsValueType = False
                .Relationship.TargetCollectionInterface = GetType(IUserDefinedCustomerActivityOrders)
                ' A minimum of zero lets an activity have no child orders; MaxOccurs is also set
                ' to 0 here.
                .Relationship.MinOccurs = 0
                .Relationship.MaxOccurs = 0

                ' Children are linked by matching this object's CustomerActivityId to the child's
                ' CustomerActivityId. The pair is built with True and the OnNew propagation flag.
                .Relationship.Add(New RelationshipPair("CustomerActivityId", "CustomerActivityId", True, ValuePropogationFlags.OnNew))
                ' The relationship is declared as an Association, not another relationship type.
                .Relationship.RelationshipType = RelationshipTypeEnum.Association
                .AccessModifier = AccessModifiers.Protected

            End With
            ' The child list is added last, after all the column entries, which completes the
            ' schema built by this override.
            .Add(piInTSSUserDefinedCustomerActivityOrders)
            '------------------------------------------------------------------------------
        End With

    End Sub

End Class
End Namespace
