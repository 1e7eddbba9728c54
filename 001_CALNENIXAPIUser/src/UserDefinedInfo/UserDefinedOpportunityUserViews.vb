' Declares read-only view contracts for opportunity attachments, tasks and activities, each with a
' collection contract extending IBusinessObjectCollection. A caller calls the collection's Fill
' and then reads the loaded rows through the default Item property. The task and activity rows
' declare the same read-only members in the same order with the same types, and their collections
' share one Fill signature. They are still distinct interfaces, so under Option Strict On neither
' can be passed where the other is expected without an explicit conversion. Code fields such as
' OpportunityType are plain Strings here, unlike the ICode properties on the editable opportunity
' contract.
Option Strict On
Option Explicit On 
 
Imports System
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared
Imports CALNENIX.API.Base

Namespace UserDefinedInfo

#Region " Generated Interfaces "

Partial Public Interface IUserDefinedOppAttachmentView
	Inherits IBusinessObject

    ''' <summary>
    ''' The members from CustomerRelatedDocumentId through Comments match the transcript
    ''' attached-document row in name, type and order. This view adds UserDefinedOpportunityCode,
    ''' Description and OpportunityId in place of CourseCode.
    ''' </summary>
    ReadOnly Property CustomerRelatedDocumentId() As Long

    ReadOnly Property MasterCustomerId() As String

    ReadOnly Property SubcustomerId() As Integer

    ReadOnly Property RelatedDocumentCode() As String

    ReadOnly Property RelatedDocumentSubcode() As String

    ReadOnly Property RelatedDocumentDescription() As String

    ReadOnly Property RelatedDocumentPath() As String

    ReadOnly Property RelatedDocumentDate() As System.DateTime

    ReadOnly Property RelatedDocumentYear() As String

    ReadOnly Property AddedBy() As String

    ReadOnly Property AddedOn() As System.DateTime

    ReadOnly Property ChangedBy() As String

    ReadOnly Property ChangedOn() As System.DateTime

    ReadOnly Property ConcurrencyId() As Long

    ReadOnly Property Comments() As String

    ReadOnly Property UserDefinedOpportunityCode() As String

    ReadOnly Property Description() As String

    ReadOnly Property OpportunityId() As Long

End Interface
Partial Public Interface IUserDefinedOppAttachmentViewList
	Inherits IBusinessObjectCollection

	Shadows Function CreateNew() As IUserDefinedOppAttachmentView
	Shadows Function AddNew() As IUserDefinedOppAttachmentView
	Shadows Function Add(ByVal Item As IUserDefinedOppAttachmentView) As Integer
	Shadows Sub Remove(ByVal Item As IUserDefinedOppAttachmentView)

	Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppAttachmentView

	''' <summary>
	''' Fill takes two Long keys, the document id and then the opportunity id. Because both are
	''' Long, reversed arguments still compile, so the order has to be checked by eye.
	''' </summary>
	Sub Fill(ByVal CustomerRelatedDocumentId As Long, ByVal OpportunityId As Long)

End Interface
Partial Public Interface IUserDefinedOppTaskView
	Inherits IBusinessObject

    ReadOnly Property MasterCustomerId() As String

    ReadOnly Property SubcustomerId() As Integer

    ReadOnly Property ContactMid() As String

    ReadOnly Property ContactSid() As Integer

    ReadOnly Property OpportunityId() As Long

    ''' <summary>
    ''' OpportunityType, OpportunityStatus, Probability and NextStep are String here, while
    ''' IUserDefinedOpportunity declares them as ICode with a separate String twin. Values from this
    ''' view therefore match the ...String properties in type, not the ICode ones.
    ''' </summary>
    ReadOnly Property OpportunityType() As String

    ReadOnly Property OpportunityCode() As String

    ReadOnly Property OpportunityStatus() As String

    ReadOnly Property Description() As String

    ReadOnly Property DateAdded() As System.DateTime

    ReadOnly Property LeadSource() As String

    ReadOnly Property OpportunityDate() As System.DateTime

    ReadOnly Property CloseDate() As System.DateTime

    ReadOnly Property Probability() As String

    ReadOnly Property ProjectBudget() As String

    ReadOnly Property ReferredByName() As String

    ReadOnly Property ReferredByMid() As String

    ReadOnly Property ReferredBySid() As Integer

    ReadOnly Property NextStep() As String

    ReadOnly Property NextStepUpdateDate() As System.DateTime

    ReadOnly Property StaffUserId() As String

    ReadOnly Property CustomerActivityId() As Long

    ReadOnly Property PersonContacted() As String

    ReadOnly Property CallTypeCode() As String

    ReadOnly Property FollowupDate() As System.DateTime

    ReadOnly Property CallTopicCode() As String

    ReadOnly Property CallTopicSubcode() As String

    ReadOnly Property ActivityDate() As System.DateTime

    ReadOnly Property ActivityText() As String

    ''' <summary>
    ''' ResolvedFlag is a Boolean and can be tested directly in an If, unlike the String code fields
    ''' above it.
    ''' </summary>
    ReadOnly Property ResolvedFlag() As Boolean

End Interface
Partial Public Interface IUserDefinedOppTaskViewList
	Inherits IBusinessObjectCollection

	Shadows Function CreateNew() As IUserDefinedOppTaskView
	Shadows Function AddNew() As IUserDefinedOppTaskView
	Shadows Function Add(ByVal Item As IUserDefinedOppTaskView) As Integer
	Shadows Sub Remove(ByVal Item As IUserDefinedOppTaskView)

	Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppTaskView

	''' <summary>
	''' Fill takes both OpportunityId and OpportunityCode, a Long and a String, after the customer
	''' key pair. Nothing in the signature says how the two opportunity values combine when they
	''' disagree.
	''' </summary>
	Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, ByVal OpportunityCode As String)

End Interface
Partial Public Interface IUserDefinedOppActivityView
	Inherits IBusinessObject

    ''' <summary>
    ''' Every member here repeats IUserDefinedOppTaskView by name, type and order. A field added to
    ''' one must be added to the other by hand if the two are to keep matching.
    ''' </summary>
    ReadOnly Property MasterCustomerId() As String

    ReadOnly Property SubcustomerId() As Integer

    ReadOnly Property ContactMid() As String

    ReadOnly Property ContactSid() As Integer

    ReadOnly Property OpportunityId() As Long

    ReadOnly Property OpportunityType() As String

    ReadOnly Property OpportunityCode() As String

    ReadOnly Property OpportunityStatus() As String

    ReadOnly Property Description() As String

    ReadOnly Property DateAdded() As System.DateTime

    ReadOnly Property LeadSource() As String

    ReadOnly Property OpportunityDate() As System.DateTime

    ReadOnly Property CloseDate() As System.DateTime

    ReadOnly Property Probability() As String

    ReadOnly Property ProjectBudget() As String

    ReadOnly Property ReferredByName() As String

    ReadOnly Property ReferredByMid() As String

    ReadOnly Property ReferredBySid() As Integer

    ReadOnly Property NextStep() As String

    ReadOnly Property NextStepUpdateDate() As System.DateTime

    ReadOnly Property StaffUserId() As String

    ReadOnly Property CustomerActivityId() As Long

    ReadOnly Property PersonContacted() As String

    ReadOnly Property CallTypeCode() As String

    ReadOnly Property FollowupDate() As System.DateTime

    ReadOnly Property CallTopicCode() As String

    ReadOnly Property CallTopicSubcode() As String

    ReadOnly Property ActivityDate() As System.DateTime

    ReadOnly Property ActivityText() As String

    ReadOnly Property ResolvedFlag() As Boolean

End Interface
Partial Public Interface IUserDefinedOppActivityViewList
	Inherits IBusinessObjectCollection

	Shadows Function CreateNew() As IUserDefinedOppActivityView
	Shadows Function AddNew() As IUserDefinedOppActivityView
	Shadows Function Add(ByVal Item As IUserDefinedOppActivityView) As Integer
	Shadows Sub Remove(ByVal Item As IUserDefinedOppActivityView)

	Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOppActivityView

	Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, ByVal OpportunityCode As String)

End Interface
#End Region

End Namespace
