' Declares an investigation record tied to a ProjectId, and a collection over it whose Fill takes
' that ProjectId alone. The record holds a reporting customer pair and a report address id. It
' also holds the people involved as plain Strings, four dates and two Boolean flags, all of them
' settable.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ''' <summary>
    ''' The item interface carries this plural-looking name, and its collection is named
    ''' IUserDefinedSvcInvestigationes; references to either must use the names exactly as declared.
    ''' </summary>
    Public Interface IUserDefinedSvcInvestigations
        Inherits IBusinessObject

#Region "Data Properties"
        Property ProjectId() As Long
        Property Department() As String
        Property ReportMasterCustomerId() As String
        Property ReportSubcustomerId() As Integer
        Property Complaintant() As String
        Property Accused() As String
        Property Investigator() As String
        ''' <summary>
        ''' These DateTime properties cannot return Nothing; assigning Nothing stores
        ''' DateTime.MinValue.
        ''' </summary>
        Property ReportDate() As DateTime
        Property FollowUpDate() As DateTime
        Property VaultDate() As DateTime
        Property SurveyDate() As DateTime
        Property ReferralSource() As String
        Property Notes() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
        Property ReportAddressId() As Long
        Property InvestigationYn() As Boolean
        Property AuditYn() As Boolean
        Property Title() As String
        Property SurveyKey() As String
#End Region

    End Interface

    Public Interface IUserDefinedSvcInvestigationes
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSvcInvestigations
        Function CreateNew() As IUserDefinedSvcInvestigations
        Function AddNew() As IUserDefinedSvcInvestigations
        Overloads Function Add(ByVal Item As IUserDefinedSvcInvestigations) As Integer
        Sub Remove(ByVal Item As IUserDefinedSvcInvestigations)
        Overloads Sub Fill(ByVal ProjectId As Long)

    End Interface

End Namespace
