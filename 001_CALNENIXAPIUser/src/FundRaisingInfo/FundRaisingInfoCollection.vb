' Declares thin serializable subclasses for fund-raising appeals, appeal activities and premiums,
' auction items with their components and defaults, campaigns, credits, customers, capability
' scores, funding interests and disinterests, goals and recognitions. Each kind comes as a
' plural-named class paired with a singular-named class. Every class only forwards its
' constructors, unchanged, to a base type in either the Base or the Generated namespace, so the
' real behaviour lives in those bases. Each plural-named class also overrides InitializeSchema: it
' runs the base setup first and then marks its schema's database object type as Table.
' Singular-named classes have no such override.
Imports Microsoft.VisualBasic
Imports CALNENIX.API

Namespace FundRaisingInfo

#Region "Collection Classes"
''' <summary>
''' Visual Basic does not inherit constructors, so each overload that callers or the serializer need
''' is declared again here and passed straight to MyBase.New. Dropping one makes it unavailable on
''' this type even though the base still has it. SerializableAttribute is not inherited either,
''' which is why each class in this file is marked with it separately.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAppeals
    Inherits Base.FundRaisingInfo.FundRaisingAppeals

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Scopes the new instance by the OrgId and OrgUnitId values. Both strings reach the base
    ''' exactly as given, and nothing here checks them for Nothing or empty values.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Passes a name and the parent business object on unchanged; how the collection attaches to
    ''' that parent is decided in the base.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    ''' <summary>
    ''' Deserialization constructor. If the base implements ISerializable, the formatter rebuilding
    ''' a FundRaisingAppeals looks for this exact signature on the concrete type, so removing it
    ''' makes deserialization of this class fail.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Order matters here. The base setup runs first and the table setting comes after it, so
    ''' nothing the base assigns to DatabaseObjectType inside this call can override it.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular-named partner of FundRaisingAppeals. It has five constructors and, unlike the
''' plural-named class, leaves the base schema setup as it is.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAppeal
    Inherits Base.FundRaisingInfo.FundRaisingAppeal

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Supplies only the owning collection; unlike the overload that follows, no DataRow is passed.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Pairs the owning collection with an existing DataRow. Both go to the base unchanged, and
    ''' nothing here checks that they belong together.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Starts from a schema object alone, with no owning collection.
    ''' </summary>
    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Kept for the same reason as the deserialization constructor of FundRaisingAppeals: a base
    ''' constructor cannot be reached through this type unless it is declared here.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Derives from the Generated namespace rather than Base, yet its four constructors and its schema
''' override follow the same pattern as FundRaisingAppeals. A change to that pattern therefore has
''' to be repeated in classes from both namespaces.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAppealActivities
    Inherits Generated.FundRaisingInfo.FundRaisingAppealActivities

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    ''' <summary>
    ''' This override is what gives this type a table schema; without it, the type keeps whatever
    ''' DatabaseObjectType its Generated base sets.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Derives from Base even though its plural partner FundRaisingAppealActivities derives from
''' Generated. The base namespace is chosen class by class, so check which one holds the behaviour
''' before changing it.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAppealActivity
    Inherits Base.FundRaisingInfo.FundRaisingAppealActivity

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Generated-based like FundRaisingAppealActivities, with the same four forwarding constructors and
''' the same table setting after the base schema setup.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAppealPremiums
    Inherits Generated.FundRaisingInfo.FundRaisingAppealPremiums

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Base-derived singular partner of FundRaisingAppealPremiums, repeating the Generated/Base split
''' seen with the activity classes.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAppealPremium
    Inherits Base.FundRaisingInfo.FundRaisingAppealPremium

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Generated-based plural type with the same shape as the premiums class. Its InitializeSchema
''' again marks the schema as a table only after the base setup has run.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAuctionItems
    Inherits Generated.FundRaisingInfo.FundRaisingAuctionItems

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Base-derived singular type paired with the Generated-based FundRaisingAuctionItems.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAuctionItem
    Inherits Base.FundRaisingInfo.FundRaisingAuctionItem

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Overload backed by a row. Nothing here checks that the DataRow fits the given container; any
    ''' such rule must come from the base.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Generated-based plural type whose singular partner is also Generated-based, one of the pairs
''' where both sides share a namespace.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAuctionItemComponents
    Inherits Generated.FundRaisingInfo.FundRaisingAuctionItemComponents

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Like its plural partner, it derives from Generated, so both sides of this pair take their
''' behaviour from that namespace.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAuctionItemComponent
    Inherits Generated.FundRaisingInfo.FundRaisingAuctionItemComponent

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Rebuilds a component from serialized data. The parameter names Info and Context are
    ''' capitalised here, unlike in the Base-derived classes, but deserialization matches only the
    ''' signature, which is the same.
    ''' </summary>
    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

End Class

''' <summary>
''' Generated-based plural type for auction item defaults, paired with a Base-derived singular type.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAuctionItemDefaults
    Inherits Generated.FundRaisingInfo.FundRaisingAuctionItemDefaults

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    ''' <summary>
    ''' Same sequence as the other plural types: base first, then table. Keep the MyBase call first
    ''' when adding further schema changes here.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Base-derived singular partner of FundRaisingAuctionItemDefaults with the standard five
''' constructors.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingAuctionItemDefault
    Inherits Base.FundRaisingInfo.FundRaisingAuctionItemDefault

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' FundRaisingCampaigns and FundRaisingCampaign both derive from Base, so this pair draws nothing
''' directly from the Generated namespace.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCampaigns
    Inherits Base.FundRaisingInfo.FundRaisingCampaigns

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' As elsewhere, the name and parent are forwarded untouched; any rule about a missing parent
    ''' has to live in the base.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular side of the campaign pair. It adds nothing to its base and keeps the base schema setup.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCampaign
    Inherits Base.FundRaisingInfo.FundRaisingCampaign

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Base-derived plural type whose only logic of its own is the table setting in InitializeSchema.
''' Everything else comes from Base.FundRaisingInfo.FundRaisingCredits.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCredits
    Inherits Base.FundRaisingInfo.FundRaisingCredits

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular partner of FundRaisingCredits, also Base-derived.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCredit
    Inherits Base.FundRaisingInfo.FundRaisingCredit

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Same Base-derived pattern as the credits and campaigns pairs: four forwarding constructors plus
''' the table override.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomers
    Inherits Base.FundRaisingInfo.FundRaisingCustomers

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Base-derived customer type. Its deserialization constructor must keep the base's signature,
''' since it forwards info and context to it unchanged.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomer
    Inherits Base.FundRaisingInfo.FundRaisingCustomer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Plural type derived from Base, while its singular partner FundRaisingCapabilityScore derives
''' from Generated. This is the reverse of the split used by the activity, premium and auction item
''' pairs.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCapabilityScores
    Inherits Base.FundRaisingInfo.FundRaisingCapabilityScores

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        ' Applied after MyBase.InitializeSchema, so this Base-derived type ends up with a table
        ' schema just like the Generated-based plural types.
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Generated-based singular type; the plural class above it does not share its base namespace.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCapabilityScore
    Inherits Generated.FundRaisingInfo.FundRaisingCapabilityScore

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

End Class

''' <summary>
''' Generated-based plural type with a Generated-based singular partner. Its constructors are
''' forwarded unchanged and InitializeSchema sets the table type.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomerFundingDisinterests
    Inherits Generated.FundRaisingInfo.FundRaisingCustomerFundingDisinterests

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular side of the disinterest pair; both sides derive from Generated.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomerFundingDisinterest
    Inherits Generated.FundRaisingInfo.FundRaisingCustomerFundingDisinterest

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

End Class

''' <summary>
''' Same shape as the disinterests class, and also Generated-based on both sides of its pair.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomerFundingInterests
    Inherits Generated.FundRaisingInfo.FundRaisingCustomerFundingInterests

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Generated-based singular partner with no schema override, so it keeps whatever its base
''' configures.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomerFundingInterest
    Inherits Generated.FundRaisingInfo.FundRaisingCustomerFundingInterest

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

End Class

''' <summary>
''' Generated-based plural type paired with the Base-derived FundRaisingCustomerGoal.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomerGoals
    Inherits Generated.FundRaisingInfo.FundRaisingCustomerGoals

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Base-derived goal type with the standard five constructors: parameterless, container, container
''' with row, schema and deserialization.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomerGoal
    Inherits Base.FundRaisingInfo.FundRaisingCustomerGoal

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Last plural type in the file: Generated-based, with four forwarding constructors and the usual
''' table override.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomerRecognitions
    Inherits Generated.FundRaisingInfo.FundRaisingCustomerRecognitions

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Generated-based singular type. Like every singular-named type in this file, it offers
''' parameterless, container, container-with-row, schema and deserialization constructors.
''' </summary>
<System.Serializable()> _
Public Class FundRaisingCustomerRecognition
    Inherits Generated.FundRaisingInfo.FundRaisingCustomerRecognition

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal Info As System.Runtime.Serialization.SerializationInfo, ByVal Context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(Info, Context)
    End Sub

End Class

#End Region

End Namespace
