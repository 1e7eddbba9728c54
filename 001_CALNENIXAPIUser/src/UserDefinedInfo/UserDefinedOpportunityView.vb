' Presents one row of an opportunity view as a read-only business object, combining opportunity
' fields with customer, contact, referral and activity fields. Each property fetches its value
' from the base Getter by property name and converts it to its declared type with a VB conversion
' function. The constructors pass the container, row, schema or serialization data on to the base
' class.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedOpportunityView
    Inherits BusinessObject
    Implements IUserDefinedOpportunityView

#Region " Public Constructor Logic "

    Public Sub New()

    End Sub

    Public Sub New( _
      ByVal Container As IBusinessObjectCollection _
      )

      ' Only the container is known here, so Nothing goes to the base in place of a DataRow.
      MyBase.New(Container, Nothing)

    End Sub

    Public Sub New( _
      ByVal Container As IBusinessObjectCollection, _
      ByVal Row As System.Data.DataRow _
      )

      MyBase.New(Container, Row)

    End Sub

    Public Sub New( _
      ByVal Schema As ISchema _
      )

      ' Builds the object against a given schema rather than one taken from a container.
      MyBase.New(Schema)

    End Sub

    Public Sub New( _
      ByVal info As SerializationInfo, _
      ByVal context As StreamingContext _
      )

      ' Works with the Serializable attribute so that deserialization can rebuild the object
      ' through the base class.
      MyBase.New(info, context)

    End Sub
#End Region

#Region " Public Interface "

    Public Overridable ReadOnly Property MasterCustomerId() As String Implements IUserDefinedOpportunityView.MasterCustomerId
      Get
        ' CStr turns Nothing into an empty string but throws on DBNull.Value, so what Getter
        ' returns for a null column decides which happens; the same holds for every String
        ' property in this class.
        Return CStr(Getter("MasterCustomerId"))
      End Get
    End Property

    Public Overridable ReadOnly Property SubcustomerId() As Integer Implements IUserDefinedOpportunityView.SubcustomerId
      Get
        ' CInt gives 0 for Nothing and throws on DBNull.Value or on values outside the Integer
        ' range; a fractional value rounds to the nearest even integer, so 2.5 becomes 2.
        Return CInt(Getter("SubcustomerId"))
      End Get
    End Property

    Public Overridable ReadOnly Property ContactMid() As String Implements IUserDefinedOpportunityView.ContactMid
      Get
        Return CStr(Getter("ContactMid"))
      End Get
    End Property

    Public Overridable ReadOnly Property ContactSid() As Integer Implements IUserDefinedOpportunityView.ContactSid
      Get
        Return CInt(Getter("ContactSid"))
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityId() As Long Implements IUserDefinedOpportunityView.OpportunityId
      Get
        ' Read as Long, so ids beyond the Integer range still convert; CLng follows the same
        ' Nothing, DBNull and rounding rules as CInt.
        Return CLng(Getter("OpportunityId"))
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityType() As String Implements IUserDefinedOpportunityView.OpportunityType
      Get
        Return CStr(Getter("OpportunityType"))
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityCode() As String Implements IUserDefinedOpportunityView.OpportunityCode
      Get
        Return CStr(Getter("OpportunityCode"))
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityStatus() As String Implements IUserDefinedOpportunityView.OpportunityStatus
      Get
        Return CStr(Getter("OpportunityStatus"))
      End Get
    End Property

    Public Overridable ReadOnly Property Description() As String Implements IUserDefinedOpportunityView.Description
      Get
        Return CStr(Getter("Description"))
      End Get
    End Property

    Public Overridable ReadOnly Property DateAdded() As DateTime Implements IUserDefinedOpportunityView.DateAdded
      Get
        ' CDate gives the default DateTime for Nothing and throws on DBNull.Value, and a string
        ' value is parsed as a date using the current culture.
        Return CDate(Getter("DateAdded"))
      End Get
    End Property

    Public Overridable ReadOnly Property LeadSource() As String Implements IUserDefinedOpportunityView.LeadSource
      Get
        Return CStr(Getter("LeadSource"))
      End Get
    End Property

    Public Overridable ReadOnly Property OpportunityDate() As DateTime Implements IUserDefinedOpportunityView.OpportunityDate
      Get
        Return CDate(Getter("OpportunityDate"))
      End Get
    End Property

    Public Overridable ReadOnly Property CloseDate() As DateTime Implements IUserDefinedOpportunityView.CloseDate
      Get
        Return CDate(Getter("CloseDate"))
      End Get
    End Property

    Public Overridable ReadOnly Property Probability() As String Implements IUserDefinedOpportunityView.Probability
      Get
        ' Probability is returned as text, not a number, so callers must parse it themselves
        ' before doing any arithmetic.
        Return CStr(Getter("Probability"))
      End Get
    End Property

    Public Overridable ReadOnly Property ProjectBudget() As String Implements IUserDefinedOpportunityView.ProjectBudget
      Get
        ' ProjectBudget is likewise exposed as a String rather than a numeric type.
        Return CStr(Getter("ProjectBudget"))
      End Get
    End Property

    Public Overridable ReadOnly Property ReferredByName() As String Implements IUserDefinedOpportunityView.ReferredByName
      Get
        Return CStr(Getter("ReferredByName"))
      End Get
    End Property

    Public Overridable ReadOnly Property ReferredByMid() As String Implements IUserDefinedOpportunityView.ReferredByMid
      Get
        ' The referral is held as a name plus a Mid/Sid pair, which matches the String/Integer
        ' split used for MasterCustomerId/SubcustomerId and ContactMid/ContactSid.
        Return CStr(Getter("ReferredByMid"))
      End Get
    End Property

    Public Overridable ReadOnly Property ReferredBySid() As Integer Implements IUserDefinedOpportunityView.ReferredBySid
      Get
        Return CInt(Getter("ReferredBySid"))
      End Get
    End Property

    Public Overridable ReadOnly Property NextStep() As String Implements IUserDefinedOpportunityView.NextStep
      Get
        Return CStr(Getter("NextStep"))
      End Get
    End Property

    Public Overridable ReadOnly Property NextStepUpdateDate() As DateTime Implements IUserDefinedOpportunityView.NextStepUpdateDate
      Get
        Return CDate(Getter("NextStepUpdateDate"))
      End Get
    End Property

    Public Overridable ReadOnly Property StaffUserId() As String Implements IUserDefinedOpportunityView.StaffUserId
      Get
        Return CStr(Getter("StaffUserId"))
      End Get
    End Property

    Public Overridable ReadOnly Property CustomerActivityId() As Long Implements IUserDefinedOpportunityView.CustomerActivityId
      Get
        Return CLng(Getter("CustomerActivityId"))
      End Get
    End Property

    Public Overridable ReadOnly Property PersonContacted() As String Implements IUserDefinedOpportunityView.PersonContacted
      Get
        Return CStr(Getter("PersonContacted"))
      End Get
    End Property

    Public Overridable ReadOnly Property CallTypeCode() As String Implements IUserDefinedOpportunityView.CallTypeCode
      Get
        Return CStr(Getter("CallTypeCode"))
      End Get
    End Property

    ''' <summary>
    ''' FollowupDate, like the other DateTime properties, has no nullable form, so a missing date
    ''' cannot be told apart from the value CDate returns for Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property FollowupDate() As DateTime Implements IUserDefinedOpportunityView.FollowupDate
      Get
        Return CDate(Getter("FollowupDate"))
      End Get
    End Property

    Public Overridable ReadOnly Property CallTopicCode() As String Implements IUserDefinedOpportunityView.CallTopicCode
      Get
        Return CStr(Getter("CallTopicCode"))
      End Get
    End Property

    Public Overridable ReadOnly Property CallTopicSubcode() As String Implements IUserDefinedOpportunityView.CallTopicSubcode
      Get
        Return CStr(Getter("CallTopicSubcode"))
      End Get
    End Property

    Public Overridable ReadOnly Property ActivityDate() As DateTime Implements IUserDefinedOpportunityView.ActivityDate
      Get
        Return CDate(Getter("ActivityDate"))
      End Get
    End Property

    Public Overridable ReadOnly Property ActivityText() As String Implements IUserDefinedOpportunityView.ActivityText
      Get
        Return CStr(Getter("ActivityText"))
      End Get
    End Property

    Public Overridable ReadOnly Property ResolvedFlag() As Boolean Implements IUserDefinedOpportunityView.ResolvedFlag
      Get
        ' CBool gives False for Nothing and parses text such as True, False or a number, where any
        ' nonzero number becomes True; other text and DBNull.Value throw.
        Return CBool(Getter("ResolvedFlag"))
      End Get
    End Property

#End Region


  End Class

End Namespace
