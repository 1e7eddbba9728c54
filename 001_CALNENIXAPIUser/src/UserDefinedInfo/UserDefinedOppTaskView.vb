' Exposes one data row that combines customer, opportunity and activity fields as a read-only,
' serializable business object. Each property reads a column by name through the inherited Getter
' and converts the result with CType to the type that IUserDefinedOppTaskView declares. No member
' writes data. The constructors only forward to BusinessObject, so the data comes from a DataRow
' and its owning collection, from a schema, or from serialized state. Each column-name string must
' match both the underlying column and the property that reads it.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports Microsoft.VisualBasic
Imports System.Data
Imports CALNENIX.API.Core.Mappers


Namespace UserDefinedInfo
''' <summary>
''' Serializable is paired with the SerializationInfo constructor below. Removing either one would
''' break deserialization of this type.
''' </summary>
<Serializable()> _
Public Class UserDefinedOppTaskView
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedOppTaskView

    ''' <summary>
    ''' The parameterless constructor calls no explicit base constructor, so the implicit
    ''' parameterless BusinessObject constructor runs and no container or row is attached.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The CType on Nothing gives the null argument the type DataRow, which picks the base
    ''' (Container, DataRow) overload. The object then belongs to the container but has no row yet.
    ''' </summary>
    Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container, CType(Nothing, DataRow))
    End Sub

    ''' <summary>
    ''' This is the usual path when a collection wraps an existing DataRow, and the properties then
    ''' read from that row.
    ''' </summary>
    Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Only the schema is passed to the base, so no container or row is supplied here.
    ''' </summary>
    Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' The base restores the state saved during serialization. Its signature is the one the runtime
    ''' looks for when it rebuilds a Serializable object.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' The literal passed to Getter is the column key, so renaming a property without renaming the
    ''' literal keeps the old column. CType from Object to String converts numeric values to text
    ''' rather than rejecting them.
    ''' </summary>
    Public Overridable ReadOnly Property MasterCustomerId() As System.String Implements IUserDefinedOppTaskView.MasterCustomerId
        Get
            Return CType(Getter("MasterCustomerId"), System.String)
        End Get
    End Property

    ''' <summary>
    ''' If Getter yields Nothing, CType to Int32 returns 0, so a missing value looks the same as a
    ''' real zero.
    ''' </summary>
    Public Overridable ReadOnly Property SubcustomerId() As System.Int32 Implements IUserDefinedOppTaskView.SubcustomerId
        Get
            Return CType(Getter("SubcustomerId"), System.Int32)
        End Get
    End Property

    Public Overridable ReadOnly Property ContactMid() As System.String Implements IUserDefinedOppTaskView.ContactMid
        Get
            Return CType(Getter("ContactMid"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property ContactSid() As System.Int32 Implements IUserDefinedOppTaskView.ContactSid
        Get
            Return CType(Getter("ContactSid"), System.Int32)
        End Get
    End Property

    ''' <summary>
    ''' OpportunityId is read as Int64, so a value above Int32.MaxValue, such as 3000000000, is
    ''' returned intact.
    ''' </summary>
    Public Overridable ReadOnly Property OpportunityId() As System.Int64 Implements IUserDefinedOppTaskView.OpportunityId
        Get
            Return CType(Getter("OpportunityId"), System.Int64)
        End Get
    End Property

    Public Overridable ReadOnly Property OpportunityType() As System.String Implements IUserDefinedOppTaskView.OpportunityType
        Get
            Return CType(Getter("OpportunityType"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property OpportunityCode() As System.String Implements IUserDefinedOppTaskView.OpportunityCode
        Get
            Return CType(Getter("OpportunityCode"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property OpportunityStatus() As System.String Implements IUserDefinedOppTaskView.OpportunityStatus
        Get
            Return CType(Getter("OpportunityStatus"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property Description() As System.String Implements IUserDefinedOppTaskView.Description
        Get
            Return CType(Getter("Description"), System.String)
        End Get
    End Property

    ''' <summary>
    ''' If Getter yields Nothing, CType to DateTime returns DateTime.MinValue rather than raising an
    ''' error. The other date properties below convert the same way.
    ''' </summary>
    Public Overridable ReadOnly Property DateAdded() As System.DateTime Implements IUserDefinedOppTaskView.DateAdded
        Get
            Return CType(Getter("DateAdded"), System.DateTime)
        End Get
    End Property

    Public Overridable ReadOnly Property LeadSource() As System.String Implements IUserDefinedOppTaskView.LeadSource
        Get
            Return CType(Getter("LeadSource"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property OpportunityDate() As System.DateTime Implements IUserDefinedOppTaskView.OpportunityDate
        Get
            Return CType(Getter("OpportunityDate"), System.DateTime)
        End Get
    End Property

    Public Overridable ReadOnly Property CloseDate() As System.DateTime Implements IUserDefinedOppTaskView.CloseDate
        Get
            Return CType(Getter("CloseDate"), System.DateTime)
        End Get
    End Property

    ''' <summary>
    ''' Probability is returned as text, so callers must parse it themselves before doing arithmetic
    ''' on it.
    ''' </summary>
    Public Overridable ReadOnly Property Probability() As System.String Implements IUserDefinedOppTaskView.Probability
        Get
            Return CType(Getter("Probability"), System.String)
        End Get
    End Property

    ''' <summary>
    ''' ProjectBudget is also text, and nothing here formats or validates it.
    ''' </summary>
    Public Overridable ReadOnly Property ProjectBudget() As System.String Implements IUserDefinedOppTaskView.ProjectBudget
        Get
            Return CType(Getter("ProjectBudget"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property ReferredByName() As System.String Implements IUserDefinedOppTaskView.ReferredByName
        Get
            Return CType(Getter("ReferredByName"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property ReferredByMid() As System.String Implements IUserDefinedOppTaskView.ReferredByMid
        Get
            Return CType(Getter("ReferredByMid"), System.String)
        End Get
    End Property

    ''' <summary>
    ''' ReferredBySid is an Int32, like SubcustomerId and ContactSid, which matches the Int32 type
    ''' that the interface declares for these members.
    ''' </summary>
    Public Overridable ReadOnly Property ReferredBySid() As System.Int32 Implements IUserDefinedOppTaskView.ReferredBySid
        Get
            Return CType(Getter("ReferredBySid"), System.Int32)
        End Get
    End Property

    Public Overridable ReadOnly Property NextStep() As System.String Implements IUserDefinedOppTaskView.NextStep
        Get
            Return CType(Getter("NextStep"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property NextStepUpdateDate() As System.DateTime Implements IUserDefinedOppTaskView.NextStepUpdateDate
        Get
            Return CType(Getter("NextStepUpdateDate"), System.DateTime)
        End Get
    End Property

    Public Overridable ReadOnly Property StaffUserId() As System.String Implements IUserDefinedOppTaskView.StaffUserId
        Get
            Return CType(Getter("StaffUserId"), System.String)
        End Get
    End Property

    ''' <summary>
    ''' CustomerActivityId is Int64, like OpportunityId. Narrowing it to Int32 would overflow on
    ''' large identifiers.
    ''' </summary>
    Public Overridable ReadOnly Property CustomerActivityId() As System.Int64 Implements IUserDefinedOppTaskView.CustomerActivityId
        Get
            Return CType(Getter("CustomerActivityId"), System.Int64)
        End Get
    End Property

    Public Overridable ReadOnly Property PersonContacted() As System.String Implements IUserDefinedOppTaskView.PersonContacted
        Get
            Return CType(Getter("PersonContacted"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property CallTypeCode() As System.String Implements IUserDefinedOppTaskView.CallTypeCode
        Get
            Return CType(Getter("CallTypeCode"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property FollowupDate() As System.DateTime Implements IUserDefinedOppTaskView.FollowupDate
        Get
            Return CType(Getter("FollowupDate"), System.DateTime)
        End Get
    End Property

    Public Overridable ReadOnly Property CallTopicCode() As System.String Implements IUserDefinedOppTaskView.CallTopicCode
        Get
            Return CType(Getter("CallTopicCode"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property CallTopicSubcode() As System.String Implements IUserDefinedOppTaskView.CallTopicSubcode
        Get
            Return CType(Getter("CallTopicSubcode"), System.String)
        End Get
    End Property

    Public Overridable ReadOnly Property ActivityDate() As System.DateTime Implements IUserDefinedOppTaskView.ActivityDate
        Get
            Return CType(Getter("ActivityDate"), System.DateTime)
        End Get
    End Property

    Public Overridable ReadOnly Property ActivityText() As System.String Implements IUserDefinedOppTaskView.ActivityText
        Get
            Return CType(Getter("ActivityText"), System.String)
        End Get
    End Property

    ''' <summary>
    ''' If Getter yields Nothing, CType to Boolean returns False, so an unset flag reads as not
    ''' resolved.
    ''' </summary>
    Public Overridable ReadOnly Property ResolvedFlag() As System.Boolean Implements IUserDefinedOppTaskView.ResolvedFlag
        Get
            Return CType(Getter("ResolvedFlag"), System.Boolean)
        End Get
    End Property

End Class
End Namespace
