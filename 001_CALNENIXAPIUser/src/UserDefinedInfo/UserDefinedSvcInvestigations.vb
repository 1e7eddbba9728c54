' Wraps one user-defined investigation record as a business object. Each property is a typed view
' over a named field held by the BusinessObject base. Every getter passes a field name to Getter
' and converts the result with a Visual Basic conversion function, and every setter hands the
' value to Setter under the same name, so the base class alone decides how values are stored. The
' constructors only forward to matching base constructors, so the object can be built empty,
' attached to a collection with or without a data row, from a schema, or by deserialization.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

  <Serializable()> _
  Public Class UserDefinedSvcInvestigations
    Inherits BusinessObject
    Implements IUserDefinedSvcInvestigations

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' The two collection constructors differ only in the row given to the base: this one passes
    ''' Nothing, and the next one passes a caller-supplied DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Matches the signature the .NET serialization runtime calls when deserializing an
    ''' ISerializable type; restoring state is left entirely to the base constructor.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' The string passed to Getter and Setter is the only link between a property and its stored
    ''' field, so it must be identical in both accessors; CLng turns a Nothing result into 0.
    ''' </summary>
    Public Overridable Property ProjectId() As Long Implements IUserDefinedSvcInvestigations.ProjectId
      Get
        Return CLng(Getter("ProjectId"))
      End Get
      Set(ByVal Value As Long)
        Setter("ProjectId", Value)
      End Set
    End Property

    Public Overridable Property Department() As String Implements IUserDefinedSvcInvestigations.Department
      Get
        ' CStr keeps a Nothing result as Nothing, so string properties can return Nothing rather
        ' than an empty string.
        Return CStr(Getter("Department"))
      End Get
      Set(ByVal Value As String)
        Setter("Department", Value)
      End Set
    End Property

    Public Overridable Property ReportMasterCustomerId() As String Implements IUserDefinedSvcInvestigations.ReportMasterCustomerId
      Get
        Return CStr(Getter("ReportMasterCustomerId"))
      End Get
      Set(ByVal Value As String)
        Setter("ReportMasterCustomerId", Value)
      End Set
    End Property

    ''' <summary>
    ''' CInt narrows the stored value to Integer, and a stored value outside the Integer range makes
    ''' the conversion throw OverflowException.
    ''' </summary>
    Public Overridable Property ReportSubcustomerId() As Integer Implements IUserDefinedSvcInvestigations.ReportSubcustomerId
      Get
        Return CInt(Getter("ReportSubcustomerId"))
      End Get
      Set(ByVal Value As Integer)
        Setter("ReportSubcustomerId", Value)
      End Set
    End Property

    ''' <summary>
    ''' The field key is spelled Complaintant here and in the interface, and the getter and setter
    ''' must keep the same spelling to reach the same field.
    ''' </summary>
    Public Overridable Property Complaintant() As String Implements IUserDefinedSvcInvestigations.Complaintant
      Get
        Return CStr(Getter("Complaintant"))
      End Get
      Set(ByVal Value As String)
        Setter("Complaintant", Value)
      End Set
    End Property

    Public Overridable Property Accused() As String Implements IUserDefinedSvcInvestigations.Accused
      Get
        Return CStr(Getter("Accused"))
      End Get
      Set(ByVal Value As String)
        Setter("Accused", Value)
      End Set
    End Property

    Public Overridable Property Investigator() As String Implements IUserDefinedSvcInvestigations.Investigator
      Get
        Return CStr(Getter("Investigator"))
      End Get
      Set(ByVal Value As String)
        Setter("Investigator", Value)
      End Set
    End Property

    Public Overridable Property ReportDate() As Date Implements IUserDefinedSvcInvestigations.ReportDate
      Get
        ' CDate turns a Nothing result into the default Date value, so an unset date reads back as
        ' that value instead of failing.
        Return CDate(Getter("ReportDate"))
      End Get
      Set(ByVal Value As Date)
        Setter("ReportDate", Value)
      End Set
    End Property

    Public Overridable Property FollowUpDate() As Date Implements IUserDefinedSvcInvestigations.FollowUpDate
      Get
        Return CDate(Getter("FollowUpDate"))
      End Get
      Set(ByVal Value As Date)
        Setter("FollowUpDate", Value)
      End Set
    End Property

    Public Overridable Property VaultDate() As Date Implements IUserDefinedSvcInvestigations.VaultDate
      Get
        Return CDate(Getter("VaultDate"))
      End Get
      Set(ByVal Value As Date)
        Setter("VaultDate", Value)
      End Set
    End Property

    Public Overridable Property SurveyDate() As Date Implements IUserDefinedSvcInvestigations.SurveyDate
      Get
        Return CDate(Getter("SurveyDate"))
      End Get
      Set(ByVal Value As Date)
        Setter("SurveyDate", Value)
      End Set
    End Property

    Public Overridable Property ReferralSource() As String Implements IUserDefinedSvcInvestigations.ReferralSource
      Get
        Return CStr(Getter("ReferralSource"))
      End Get
      Set(ByVal Value As String)
        Setter("ReferralSource", Value)
      End Set
    End Property

    Public Overridable Property Notes() As String Implements IUserDefinedSvcInvestigations.Notes
      Get
        Return CStr(Getter("Notes"))
      End Get
      Set(ByVal Value As String)
        Setter("Notes", Value)
      End Set
    End Property

    ''' <summary>
    ''' AddedBy, AddedOn, ChangedBy and ChangedOn are plain read-write fields here; nothing in this
    ''' class fills them in.
    ''' </summary>
    Public Overridable Property AddedBy() As String Implements IUserDefinedSvcInvestigations.AddedBy
      Get
        Return CStr(Getter("AddedBy"))
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedSvcInvestigations.AddedOn
      Get
        Return CDate(Getter("AddedOn"))
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedSvcInvestigations.ChangedBy
      Get
        Return CStr(Getter("ChangedBy"))
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedSvcInvestigations.ChangedOn
      Get
        Return CDate(Getter("ChangedOn"))
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

    ''' <summary>
    ''' ConcurrencyId is read and written like any other field, and this class neither increments
    ''' nor compares it.
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSvcInvestigations.ConcurrencyId
      Get
        Return CLng(Getter("ConcurrencyId"))
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property

    Public Overridable Property ReportAddressId() As Long Implements IUserDefinedSvcInvestigations.ReportAddressId
      Get
        Return CLng(Getter("ReportAddressId"))
      End Get
      Set(ByVal Value As Long)
        Setter("ReportAddressId", Value)
      End Set
    End Property

    Public Overridable Property InvestigationYn() As Boolean Implements IUserDefinedSvcInvestigations.InvestigationYn
      Get
        ' CBool maps a Nothing result to False, so an unset flag reads as False.
        Return CBool(Getter("InvestigationYn"))
      End Get
      Set(ByVal Value As Boolean)
        Setter("InvestigationYn", Value)
      End Set
    End Property

    Public Overridable Property AuditYn() As Boolean Implements IUserDefinedSvcInvestigations.AuditYn
      Get
        Return CBool(Getter("AuditYn"))
      End Get
      Set(ByVal Value As Boolean)
        Setter("AuditYn", Value)
      End Set
    End Property

    Public Overridable Property Title() As String Implements IUserDefinedSvcInvestigations.Title
      Get
        Return CStr(Getter("Title"))
      End Get
      Set(ByVal Value As String)
        Setter("Title", Value)
      End Set
    End Property

    Public Overridable Property SurveyKey() As String Implements IUserDefinedSvcInvestigations.SurveyKey
      Get
        Return CStr(Getter("SurveyKey"))
      End Get
      Set(ByVal Value As String)
        Setter("SurveyKey", Value)
      End Set
    End Property

  End Class


End Namespace
