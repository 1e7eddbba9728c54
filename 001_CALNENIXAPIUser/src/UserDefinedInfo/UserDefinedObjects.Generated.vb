' Wraps one record as a serializable business object and exposes its columns through
' IUserDefinedOppActivityView as read-only typed properties. Every property passes a string key
' spelled exactly like its own name to the inherited Getter and returns the result. Storing and
' looking up values is left entirely to BusinessObject. The constructors only choose which base
' constructor runs: empty, attached to a collection, bound to a data row, built from a schema, or
' rebuilt from serialized data. No property has a setter, so this class itself never changes a
' value.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo

  ''' <summary>
  ''' Serializable lets instances be serialized; the info/context constructor below hands
  ''' deserialized data to the base class.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedOppActivityView
    Inherits BusinessObject
    Implements IUserDefinedOppActivityView

    ''' <summary>
    ''' Creates an object tied to no collection, row or schema; what the properties return then
    ''' depends on the base class.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Attaches the object to a collection with no row, passing Nothing so the two-argument base
    ''' constructor still runs.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Binds the object to a given DataRow within a collection; both are handed unchanged to the
    ''' base constructor.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds the object from a schema alone, without a container or row.
    ''' </summary>
    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Matches the signature .NET uses for custom deserialization and forwards info and context
    ''' unchanged to the base.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Each property is Overridable, so a subclass can replace how a single column is read. The key
    ''' string must match what the base class looks up, so renaming a property without its key
    ''' string still reads the old key.
    ''' </summary>
    Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedOppActivityView.MasterCustomerId
      Get
        Return Getter("MasterCustomerId")
      End Get
    End Property

    ''' <summary>
    ''' Returned as Integer; if Getter yields another type, Visual Basic converts it at run time and
    ''' throws when it cannot.
    ''' </summary>
    Public Overridable ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedOppActivityView.SubcustomerId
      Get
        Return Getter("SubcustomerId")
      End Get
    End Property

    Public Overridable ReadOnly Property ContactMid() As String Implements IUserDefinedOppActivityView.ContactMid
      Get
        Return Getter("ContactMid")
      End Get
    End Property

    Public Overridable ReadOnly Property ContactSid() As Integer Implements IUserDefinedOppActivityView.ContactSid
      Get
        Return Getter("ContactSid")
      End Get
    End Property

    ''' <summary>
    ''' Long rather than Integer, so identifiers beyond Integer's limit of about 2.1 billion still
    ''' fit.
    ''' </summary>
    Public Overridable ReadOnly Property OpportunityId() As Long Implements IUserDefinedOppActivityView.OpportunityId
      Get
        Return Getter("OpportunityId")
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityType() As String Implements IUserDefinedOppActivityView.OpportunityType
      Get
        Return Getter("OpportunityType")
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityCode() As String Implements IUserDefinedOppActivityView.OpportunityCode
      Get
        Return Getter("OpportunityCode")
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityStatus() As String Implements IUserDefinedOppActivityView.OpportunityStatus
      Get
        Return Getter("OpportunityStatus")
      End Get
    End Property

    Public Overridable ReadOnly Property Description() As String Implements IUserDefinedOppActivityView.Description
      Get
        Return Getter("Description")
      End Get
    End Property

    ''' <summary>
    ''' Date is a value type, so this property cannot return Nothing; how a missing value ends up
    ''' depends on what Getter returns.
    ''' </summary>
    Public Overridable ReadOnly Property DateAdded() As Date Implements IUserDefinedOppActivityView.DateAdded
      Get
        Return Getter("DateAdded")
      End Get
    End Property

    Public Overridable ReadOnly Property LeadSource() As String Implements IUserDefinedOppActivityView.LeadSource
      Get
        Return Getter("LeadSource")
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityDate() As Date Implements IUserDefinedOppActivityView.OpportunityDate
      Get
        Return Getter("OpportunityDate")
      End Get
    End Property

    Public Overridable ReadOnly Property CloseDate() As Date Implements IUserDefinedOppActivityView.CloseDate
      Get
        Return Getter("CloseDate")
      End Get
    End Property

    ''' <summary>
    ''' Probability and ProjectBudget are returned as String, not numbers, so callers must parse
    ''' them before any arithmetic.
    ''' </summary>
    Public Overridable ReadOnly Property Probability() As String Implements IUserDefinedOppActivityView.Probability
      Get
        Return Getter("Probability")
      End Get
    End Property

    Public Overridable ReadOnly Property ProjectBudget() As String Implements IUserDefinedOppActivityView.ProjectBudget
      Get
        Return Getter("ProjectBudget")
      End Get
    End Property

    Public Overridable ReadOnly Property ReferredByName() As String Implements IUserDefinedOppActivityView.ReferredByName
      Get
        Return Getter("ReferredByName")
      End Get
    End Property

    Public Overridable ReadOnly Property ReferredByMid() As String Implements IUserDefinedOppActivityView.ReferredByMid
      Get
        Return Getter("ReferredByMid")
      End Get
    End Property

    Public Overridable ReadOnly Property ReferredBySid() As Integer Implements IUserDefinedOppActivityView.ReferredBySid
      Get
        Return Getter("ReferredBySid")
      End Get
    End Property

    Public Overridable ReadOnly Property NextStep() As String Implements IUserDefinedOppActivityView.NextStep
      Get
        Return Getter("NextStep")
      End Get
    End Property

    Public Overridable ReadOnly Property NextStepUpdateDate() As Date Implements IUserDefinedOppActivityView.NextStepUpdateDate
      Get
        Return Getter("NextStepUpdateDate")
      End Get
    End Property

    Public Overridable ReadOnly Property StaffUserId() As String Implements IUserDefinedOppActivityView.StaffUserId
      Get
        Return Getter("StaffUserId")
      End Get
    End Property

    ''' <summary>
    ''' Long, like OpportunityId, so large activity identifiers are not truncated.
    ''' </summary>
    Public Overridable ReadOnly Property CustomerActivityId() As Long Implements IUserDefinedOppActivityView.CustomerActivityId
      Get
        Return Getter("CustomerActivityId")
      End Get
    End Property

    Public Overridable ReadOnly Property PersonContacted() As String Implements IUserDefinedOppActivityView.PersonContacted
      Get
        Return Getter("PersonContacted")
      End Get
    End Property

    Public Overridable ReadOnly Property CallTypeCode() As String Implements IUserDefinedOppActivityView.CallTypeCode
      Get
        Return Getter("CallTypeCode")
      End Get
    End Property

    Public Overridable ReadOnly Property FollowupDate() As Date Implements IUserDefinedOppActivityView.FollowupDate
      Get
        Return Getter("FollowupDate")
      End Get
    End Property

    Public Overridable ReadOnly Property CallTopicCode() As String Implements IUserDefinedOppActivityView.CallTopicCode
      Get
        Return Getter("CallTopicCode")
      End Get
    End Property

    Public Overridable ReadOnly Property CallTopicSubcode() As String Implements IUserDefinedOppActivityView.CallTopicSubcode
      Get
        Return Getter("CallTopicSubcode")
      End Get
    End Property

    Public Overridable ReadOnly Property ActivityDate() As Date Implements IUserDefinedOppActivityView.ActivityDate
      Get
        Return Getter("ActivityDate")
      End Get
    End Property

    Public Overridable ReadOnly Property ActivityText() As String Implements IUserDefinedOppActivityView.ActivityText
      Get
        Return Getter("ActivityText")
      End Get
    End Property

    ''' <summary>
    ''' Like the other value-typed properties, this cannot return Nothing. A numeric result from
    ''' Getter is converted by Visual Basic's rules, so 0 becomes False and any other number True.
    ''' </summary>
    Public Overridable ReadOnly Property ResolvedFlag() As Boolean Implements IUserDefinedOppActivityView.ResolvedFlag
      Get
        Return Getter("ResolvedFlag")
      End Get
    End Property

  End Class

End Namespace
