' Declares serializable fund-raising business-object classes, each a thin subclass of a same-named
' type from the CALNENIX.API.Base or CALNENIX.API.Generated FundRaisingInfo namespaces. Most come
' in pairs. The plural-named type is built from an OrgId/OrgUnitId pair, from a name with a parent
' business object, or from serialization data. The singular item type is built from an owning
' IBusinessObjectCollection, optionally with a System.Data.DataRow, or from an ISchema. Every
' constructor only forwards its arguments to the base constructor with the same signature, so
' loading and field handling stay in the base types. The plural-named types also override
' InitializeSchema to run the base schema setup and then mark the schema's DatabaseObjectType as
' Table, while the item types leave their schema as inherited.
#Region "Imports"

Imports CALNENIX.API.Base.FundRaisingInfo

Imports System.Runtime.Serialization

#End Region

Namespace FundRaisingInfo

#Region "Table(s)"
''' <summary>
''' Plural-named type for customer solicitor teams; like FundRaisingEventForecasts, it derives from
''' the Base namespace rather than Generated, so its inherited behaviour comes from that layer.
''' </summary>
<Serializable()> _
Public Class FundRaisingCustomerSolicitorTeams
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingCustomerSolicitorTeams

#Region "Constructors"

    ''' <summary>
    ''' Visual Basic does not inherit constructors, so each base overload that callers should reach
    ''' on this type is redeclared here and forwarded; deleting one removes that way of constructing
    ''' the subclass.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Passes the OrgId and OrgUnitId strings straight to the base constructor; no null or empty
    ''' check happens at this level, so any validation belongs to the base type.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Creates the instance under Name with ParentObject as its owner; the parent is typed as the
    ''' core IBusinessObject interface, so any object implementing it is accepted here.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    ''' <summary>
    ''' Deserialization constructor: if the base implements ISerializable, the runtime looks for
    ''' this signature on the concrete type being restored rather than on the base, so the subclass
    ''' must declare it itself.
    ''' </summary>
    Public Sub New(info As SerializationInfo, context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Keeping the MyBase call first lets the inherited schema setup run before the object type is
    ''' fixed, so within this call the Table value replaces whatever the base assigned.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            ' The With block binds to Me.Schema, so this changes the schema held by this instance;
            ' only DatabaseObjectType is touched, and every other schema setting stays as the base
            ' left it.
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Item type for one solicitor team entry; it has no InitializeSchema override, so it keeps
''' whatever DatabaseObjectType its base schema carries.
''' </summary>
<Serializable()> _
Public Class FundRaisingCustomerSolicitorTeam
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingCustomerSolicitorTeam

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Attaches the new item to the collection that will hold it, without a backing row.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Wraps an existing System.Data.DataRow in an item owned by Container; both arguments go to
    ''' the base as given, and nothing here copies or checks the row.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    ''' <summary>
    ''' Lets a caller hand in the ISchema directly instead of the item getting one through a
    ''' container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(info As SerializationInfo, context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event accounts, derived from the Generated layer; its only addition over
''' the inherited type is the Table marking in InitializeSchema.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventAccounts
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventAccounts

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Same OrgId/OrgUnitId pass-through as the other plural-named types; the two strings reach the
    ''' Generated base unchanged.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Dropping the MyBase call would replace the generated schema setup entirely, because an
    ''' override runs instead of the base body and leaves only the object type set by this class.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' One event account record; its base is in the Base namespace while its plural counterpart derives
''' from Generated, so the two halves of this pair sit on different layers.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventAccount
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventAccount

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Row-backed form: the item represents the given DataRow inside Container, and both references
    ''' are forwarded without a null check here.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Needed for restoring a serialized FundRaisingEventAccount as this subclass rather than
    ''' failing to find a matching constructor on the concrete type.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for assigned prizes; both it and its item type derive from the Generated
''' namespace, not Base.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventAssignedPrizes
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventAssignedPrizes

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Name and ParentObject pass through unchanged, so how the name is used and whether a null
    ''' parent is allowed are decided by the Generated base.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Base setup first, then the schema is marked as a table; swapping the order would let the
    ''' base call overwrite this assignment if it sets the same property.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Item for one assigned prize; with Generated as its base, any behaviour beyond these forwarded
''' constructors comes from generated code rather than a Base layer.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventAssignedPrize
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventAssignedPrize

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    ''' <summary>
    ''' Schema-driven constructor, used when the caller already holds the ISchema the item should
    ''' follow instead of taking one from a container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event budgets; it pairs with FundRaisingEventBudget below and adds only
''' the Table schema marking.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgets
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgets

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Forwards Name and the parent IBusinessObject so a budget set can be created under an owning
    ''' object.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Marks the budget set's schema as a table after the generated initialisation has run.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Single budget item derived from the Base layer; it adds nothing beyond the forwarding
''' constructors, so its schema stays exactly as inherited.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudget
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventBudget

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Builds a budget item over an existing DataRow held by Container; the same DataRow reference
    ''' is handed to the base.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for budget detail entries, derived from Generated and limited to the Table
''' marking in its schema override.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgetDetails
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgetDetails

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Scoping constructor: OrgId and OrgUnitId go to the generated base as given, with any
    ''' empty-string handling left to that type.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Runs the generated schema setup, then fixes DatabaseObjectType to Table on this instance's
    ''' schema.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Item for one budget detail line, derived from Base; every constructor simply delegates.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgetDetail
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventBudgetDetail

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Row form of the budget detail item: Container owns it and Row supplies its values through
    ''' the base.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for budget expenses; apart from the schema override it behaves exactly like
''' its Generated base.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgetExpenses
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgetExpenses

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Creates the expense set under a name and a parent business object, both forwarded unchanged.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' The Table marking is applied after MyBase.InitializeSchema, so it is the last value written
    ''' here regardless of the generated default.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' One budget expense item, derived from Base; its schema is left as the base defines it.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgetExpense
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventBudgetExpense

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Serialization constructor kept so a FundRaisingEventBudgetExpense can be restored as this
    ''' derived class.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for budget templates, sitting on the Generated layer with only a schema
''' override added.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgetTemplates
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgetTemplates

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Named construction under a parent object, passed straight to the generated base.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Calls the generated schema setup and then declares the object type as Table for the template
    ''' set.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Single budget template item from the Base layer; no members beyond the delegating constructors.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgetTemplate
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventBudgetTemplate

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Wraps one template DataRow in an item owned by Container; the row is not validated at this
    ''' level.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for budget template details, derived from Generated.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgetTemplateDetails
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgetTemplateDetails

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' OrgId and OrgUnitId pass through untouched to scope the template detail set.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Same ordering as the other schema overrides: base setup first, then DatabaseObjectType set
    ''' to Table.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Item for one budget template detail line, derived from Base and adding no behaviour of its own.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventBudgetTemplateDetail
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventBudgetTemplateDetail

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    ''' <summary>
    ''' Builds the template detail item from a caller-supplied ISchema instead of a container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event committees on the Generated layer; its schema override is its only
''' change.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventCommittees
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventCommittees

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Forwards the committee set's Name and ParentObject; a null parent is passed on as is.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' After the generated initialisation, the committee set's schema is marked as a table.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' One committee item, derived from Base, with constructors that only delegate.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventCommittee
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventCommittee

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Container-only form: the committee item joins the given collection without a backing
    ''' DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for committee members, derived from Generated.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventCommitteeMembers
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventCommitteeMembers

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Creates the member set under a named parent object, with both arguments forwarded unchanged.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Marks the committee member set as table-backed once the generated schema setup has finished.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Single committee member item on the Base layer; its schema is inherited without changes.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventCommitteeMember
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventCommitteeMember

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Row-backed committee member: Container owns the item and Row carries its data via the base.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event default maps, derived from Generated with a Table schema marking
''' added.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventDefaultMaps
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventDefaultMaps

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Name plus parent IBusinessObject construction, forwarded as given.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Base schema setup runs first; the assignment after it fixes DatabaseObjectType to Table.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' One default map item, derived from Base; every constructor is a direct pass-through.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventDefaultMap
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventDefaultMap

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    ''' <summary>
    ''' Item built from an explicit ISchema, for callers that have a schema but no container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event details on the Generated layer.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventDetails
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventDetails

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Forwards Name and ParentObject so the detail set can hang under another business object.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Sets the event detail set's object type to Table after the generated schema is initialised.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Single event detail item derived from Base, adding nothing beyond delegating constructors.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventDetail
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventDetail

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Wraps an existing event detail DataRow in an item owned by Container.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event forecasts; like the solicitor team set, it derives from Base rather
''' than Generated.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventForecasts
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventForecasts

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Named construction under a parent object, forwarded to the Base layer unchanged.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Marks the forecast set's schema as a table after the Base schema setup has run.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' One forecast item, derived from Base like its plural counterpart.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventForecast
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventForecast

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    ''' <summary>
    ''' Schema-supplied form of the forecast item; the ISchema reference goes straight to the base.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event invitations, derived from Generated.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventInvitations
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventInvitations

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Creates the invitation set under a name and parent business object, both passed through.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Generated schema setup first, then DatabaseObjectType fixed to Table on this instance's
    ''' schema.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Invitation item derived from Generated rather than Base, so it matches its plural counterpart's
''' layer.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventInvitation
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventInvitation

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    ''' <summary>
    ''' Builds an invitation item from a caller-supplied ISchema rather than a container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event invite lists on the Generated layer.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventInviteLists
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventInviteLists

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' OrgId and OrgUnitId reach the generated base unchanged to scope the invite list set.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Table marking for the invite list set, applied after the inherited initialisation.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' One invite list item, derived from Base with delegating constructors only.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventInviteList
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventInviteList

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Row-backed invite list item: Row and Container are handed to the base exactly as received.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for invite list details, derived from Generated.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventInviteListDetails
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventInviteListDetails

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Name and ParentObject pass through so the detail set can be created under its owner.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Calls the generated setup and then declares the invite list detail set as a table.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Single invite list detail item on the Base layer, with no schema override.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventInviteListDetail
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventInviteListDetail

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event masters, derived from Generated and limited to the Table schema
''' marking.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventMasters
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventMasters

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Creates the master set under a named parent object; both arguments are forwarded unchanged.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Same order as elsewhere here: inherited setup, then DatabaseObjectType set to Table.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' One event master item, derived from Base; its constructors add no logic.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventMaster
    Inherits CALNENIX.API.Base.FundRaisingInfo.FundRaisingEventMaster

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    ''' <summary>
    ''' Wraps an existing master DataRow in an item held by Container.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for event prizes on the Generated layer.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventPrizes
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventPrizes

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Forwards Name and ParentObject for creating the prize set under another business object.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Marks the prize set's schema as a table once the generated schema setup has run.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

''' <summary>
''' Prize item derived from Generated, as is its plural counterpart.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventPrize
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventPrize

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)

    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)

    End Sub

    ''' <summary>
    ''' Schema-driven prize item for callers holding an ISchema rather than a container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub


#End Region

End Class
#End Region

#Region "Table(s)"
''' <summary>
''' Plural-named type for prize awards, derived from Generated; it has no singular item class
''' declared alongside it.
''' </summary>
<Serializable()> _
Public Class FundRaisingEventPrizeAwards
    Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventPrizeAwards

#Region "Constructors"

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)

    End Sub

    ''' <summary>
    ''' Named construction under a parent object, forwarded unchanged to the generated base.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)

    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region "Customer - Properties"

    ''' <summary>
    ''' Keeps the generated schema setup by calling it first, then overrides only the object type.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            ' Table is the value every plural-named type here assigns at this point.
            .DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table
        End With
    End Sub

#End Region

End Class

#End Region
End Namespace
