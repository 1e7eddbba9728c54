' Declares read-write contracts for an opportunity and its child records (deliverables,
' objectives, team entries, relationships and notes), each with a typed collection extending
' IBusinessObjectCollection. Every item carries MasterCustomerId, SubcustomerId and OpportunityId.
' Each child collection's Fill takes those three in that order, followed by the child's own Long
' id, so a parent opportunity's key values pass unchanged into any child Fill. Unlike the view
' contracts nearby, every property declared here has a setter. Coded fields appear as an ICode
' property beside a String property of the same stem.
Option Strict On
Option Explicit On 

Imports System
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared
Imports CALNENIX.API.Base

Namespace UserDefinedInfo

#Region " Generated Interfaces "

Partial Public Interface IUserDefinedOpportunity
    Inherits IBusinessObject

    ''' <summary>
    ''' These three keys are exactly the arguments that Fill on IUserDefinedOpportunities takes, in
    ''' the same order and types, so an opportunity's own key properties can be passed back as Fill
    ''' arguments.
    ''' </summary>
    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property OpportunityId() As Long
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    ''' <summary>
    ''' OpportunityType is declared twice, as an ICode and as OpportunityTypeString. The interface
    ''' does not link the two setters, so code that changes one must not assume the other follows.
    ''' </summary>
    Property OpportunityType() As ICode
    Property OpportunityTypeString() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
    Property OpportunityStatus() As ICode
    Property OpportunityStatusString() As String
    Property Description() As String
    ''' <summary>
    ''' DateAdded sits beside AddedOn, and both are Date. They are separate properties, and the
    ''' contract does not make one derive from the other.
    ''' </summary>
    Property DateAdded() As Date
    Property LeadSource() As ICode
    Property LeadSourceString() As String
    Property OpportunityDate() As Date
    Property CloseDate() As Date
    Property Probability() As ICode
    Property ProbabilityString() As String
    Property ProjectBudget() As String
    Property ReferredByName() As String
    ''' <summary>
    ''' ReferredByMid with ReferredBySid, and ProspectMcid with ProspectScid, each pair a String
    ''' with an Integer, the same types as MasterCustomerId and SubcustomerId. Each pair can be set
    ''' from a customer's two key values without conversion.
    ''' </summary>
    Property ReferredByMid() As String
    Property ReferredBySid() As Integer
    Property NextStep() As ICode
    Property NextStepString() As String
    Property NextStepUpdateDate() As Date
    Property OpportunityCode() As String
    Property Status() As ICode
    Property StatusString() As String
    Property Reason() As ICode
    Property ReasonString() As String
    Property Phases() As ICode
    Property PhasesString() As String
    ''' <summary>
    ''' FollowUp is a Boolean. The Date properties are value types, so CloseDate, StatusDate and the
    ''' other dates can never hold Nothing.
    ''' </summary>
    Property FollowUp() As Boolean
    Property StatusDate() As Date
    Property ProspectMcid() As String
    Property ProspectScid() As Integer
    Property ProspectName() As String
    Property SalesRepId() As String
    Property SalesRepName() As String
    ''' <summary>
    ''' ActualRevenue and ForecastedRevenue are Decimal, but ProjectBudget is a String. A budget
    ''' cannot be added to or compared with revenue without parsing it first, because Option Strict
    ''' On rejects an implicit String-to-Decimal conversion.
    ''' </summary>
    Property ActualRevenue() As Decimal
    Property ForecastedRevenue() As Decimal
    Property Priority() As ICode
    Property PriorityString() As String
    Property OrderNumber() As String
    Property Comments() As String
    Property ProductType() As ICode
    Property ProductTypeString() As String
    Property ProductSubtype() As ICode
    Property ProductSubtypeString() As String
    Property SubmissionSource() As ICode
    Property SubmissionSourceString() As String

End Interface
Partial Public Interface IUserDefinedOpportunities
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedOpportunity
    Shadows Function AddNew() As IUserDefinedOpportunity
    Shadows Function Add(ByVal Item As IUserDefinedOpportunity) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedOpportunity)
   
    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOpportunity

    Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long)

End Interface

Partial Public Interface IUserDefinedOppDeliverable
    Inherits IBusinessObject

    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property OpportunityId() As Long
    Property DeliverableId() As Long
    Property DeliverableType() As ICode
    Property DeliverableTypeString() As String
    Property ReceivedDate() As Date
    Property DueDate() As Date
    Property DeliveredDate() As Date
    Property Comments() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
    Property DeliverableSource() As ICode
    Property DeliverableSourceString() As String

End Interface
Partial Public Interface IUserDefinedOppDeliverables
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedOppDeliverable
    Shadows Function AddNew() As IUserDefinedOppDeliverable
    Shadows Function Add(ByVal Item As IUserDefinedOppDeliverable) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedOppDeliverable)
   
    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppDeliverable

    ''' <summary>
    ''' Fill takes the three opportunity key values first and DeliverableId last, all by position.
    ''' Because both ids are Long, an Integer argument widens silently into either slot, so
    ''' arguments given in the wrong order still compile.
    ''' </summary>
    Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, _
		ByVal DeliverableId As Long)

End Interface

Partial Public Interface IUserDefinedOppObjectives
    Inherits IBusinessObject

    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property OpportunityId() As Long
    Property ObjectiveId() As Long
    Property ObjectiveDate() As Date
    Property ObjectiveStatus() As ICode
    Property ObjectiveStatusString() As String
    Property Objective() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long

End Interface
Partial Public Interface IUserDefinedOppObjectivees
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedOppObjectives
    Shadows Function AddNew() As IUserDefinedOppObjectives
    Shadows Function Add(ByVal Item As IUserDefinedOppObjectives) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedOppObjectives)
   
    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppObjectives

    Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, _
		ByVal ObjectiveId As Long)

End Interface

Partial Public Interface IUserDefinedOppTeam
    Inherits IBusinessObject

    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property OpportunityId() As Long
    Property TeamId() As Long
    Property UserId() As String
    Property UserName() As String
    Property TeamRole() As ICode
    Property TeamRoleString() As String
    Property SecurityType() As ICode
    Property SecurityTypeString() As String
    ''' <summary>
    ''' StartDate and EndDate bound a team entry as Date values. Nothing in the contract requires
    ''' EndDate to fall after StartDate.
    ''' </summary>
    Property StartDate() As Date
    Property EndDate() As Date
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long

End Interface
Partial Public Interface IUserDefinedOppTeams
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedOppTeam
    Shadows Function AddNew() As IUserDefinedOppTeam
    Shadows Function Add(ByVal Item As IUserDefinedOppTeam) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedOppTeam)
   
    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppTeam

    Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, ByVal TeamId As Long)

End Interface

Partial Public Interface IUserDefinedOppRelationship
    Inherits IBusinessObject

    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property OpportunityId() As Long
    Property RelId() As Long
    Property RelType() As ICode
    Property RelTypeString() As String
    ''' <summary>
    ''' RelMcid and RelScid use the same String and Integer pair as the opportunity's own customer
    ''' key, so a related customer is identified the same way as the owning one.
    ''' </summary>
    Property RelMcid() As String
    Property RelScid() As Integer
    Property RelName() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
    Property Strengths() As String
    Property Weaknesses() As String
    Property Comments() As String

End Interface
Partial Public Interface IUserDefinedOppRelationships
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedOppRelationship
    Shadows Function AddNew() As IUserDefinedOppRelationship
    Shadows Function Add(ByVal Item As IUserDefinedOppRelationship) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedOppRelationship)
   
    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppRelationship

    Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, ByVal RelId As Long)

End Interface

Partial Public Interface IUserDefinedOppNote
    Inherits IBusinessObject

    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property OpportunityId() As Long
    Property NoteId() As Long
    Property CommentTypeCode() As ICode
    Property CommentTypeCodeString() As String
    ''' <summary>
    ''' The note text is OppComments, while deliverables, relationships and the opportunity itself
    ''' use Comments. Code that reads Comments across these types needs a separate case for notes.
    ''' </summary>
    Property OppComments() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long

End Interface
Partial Public Interface IUserDefinedOppNotes
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedOppNote
    Shadows Function AddNew() As IUserDefinedOppNote
    Shadows Function Add(ByVal Item As IUserDefinedOppNote) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedOppNote)
   
    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppNote

    Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, _
		ByVal NoteId As Long)

End Interface

#End Region

End Namespace
