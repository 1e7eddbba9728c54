' Presents one hierarchy record as typed properties over BusinessObject's untyped field storage.
' Each Get reads a named value through Getter and converts it with CStr, CInt, CLng, CDate or
' CBool, and each Set passes the typed value back through Setter under the same name. The record
' pairs an organization with an immediate parent and a parent, each given as a master customer id
' string, an integer subcustomer id and a label name. It also carries audit, concurrency, two
' nonmember flags and a class field. The constructors only forward to the base class, so what
' backs the values is settled there.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedHierarchyView
  Inherits BusinessObject
  Implements IUserDefinedHierarchyView

#Region "Constructors"
  ''' <summary>
  ''' Each constructor only forwards to the matching BusinessObject constructor; the class declares
  ''' no fields of its own, so all state lives in the base.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Passes Nothing as the row, so an object built this way belongs to Container but is given no
  ''' DataRow here.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection)
    MyBase.New(Container, Nothing)
  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub

#Region " Serialization "
  ''' <summary>
  ''' A formatter calls this signature when rebuilding a serialized object, and constructors are not
  ''' inherited, so the class must declare it to reach the base one.
  ''' </summary>
  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#End Region

#Region "Public Properties"
  ''' <summary>
  ''' The key string given to Getter and Setter equals the property's own name throughout. The Get
  ''' converts the returned Object explicitly, as Option Strict On requires, and a stored value the
  ''' conversion cannot handle raises InvalidCastException.
  ''' </summary>
  Public Overridable Property OrganizationMasterCustomerId() As String Implements IUserDefinedHierarchyView.OrganizationMasterCustomerId
    Get
      Return CStr(Getter("OrganizationMasterCustomerId"))
    End Get
    Set(ByVal Value As String)
      Setter("OrganizationMasterCustomerId", Value)
    End Set
  End Property

  ''' <summary>
  ''' CInt turns a Nothing from Getter into 0, so an unset subcustomer id reads as 0.
  ''' </summary>
  Public Overridable Property OrganizationSubcustomerId() As Integer Implements IUserDefinedHierarchyView.OrganizationSubcustomerId
    Get
      Return CInt(Getter("OrganizationSubcustomerId"))
    End Get
    Set(ByVal Value As Integer)
      Setter("OrganizationSubcustomerId", Value)
    End Set
  End Property

  Public Overridable Property OrganizationLabelName() As String Implements IUserDefinedHierarchyView.OrganizationLabelName
    Get
      Return CStr(Getter("OrganizationLabelName"))
    End Get
    Set(ByVal Value As String)
      Setter("OrganizationLabelName", Value)
    End Set
  End Property

  ''' <summary>
  ''' The ImmedParent and Parent trios repeat the organization's shape under their own keys, so the
  ''' three levels are separate stored fields and none is computed from another.
  ''' </summary>
  Public Overridable Property ImmedParentMasterCustomerId() As String Implements IUserDefinedHierarchyView.ImmedParentMasterCustomerId
    Get
      Return CStr(Getter("ImmedParentMasterCustomerId"))
    End Get
    Set(ByVal Value As String)
      Setter("ImmedParentMasterCustomerId", Value)
    End Set
  End Property

  Public Overridable Property ImmedParentSubcustomerId() As Integer Implements IUserDefinedHierarchyView.ImmedParentSubcustomerId
    Get
      Return CInt(Getter("ImmedParentSubcustomerId"))
    End Get
    Set(ByVal Value As Integer)
      Setter("ImmedParentSubcustomerId", Value)
    End Set
  End Property

  Public Overridable Property ImmedParentLabelName() As String Implements IUserDefinedHierarchyView.ImmedParentLabelName
    Get
      Return CStr(Getter("ImmedParentLabelName"))
    End Get
    Set(ByVal Value As String)
      Setter("ImmedParentLabelName", Value)
    End Set
  End Property

  Public Overridable Property ParentMasterCustomerId() As String Implements IUserDefinedHierarchyView.ParentMasterCustomerId
    Get
      Return CStr(Getter("ParentMasterCustomerId"))
    End Get
    Set(ByVal Value As String)
      Setter("ParentMasterCustomerId", Value)
    End Set
  End Property

  Public Overridable Property ParentSubcustomerId() As Integer Implements IUserDefinedHierarchyView.ParentSubcustomerId
    Get
      Return CInt(Getter("ParentSubcustomerId"))
    End Get
    Set(ByVal Value As Integer)
      Setter("ParentSubcustomerId", Value)
    End Set
  End Property

  Public Overridable Property ParentLabelName() As String Implements IUserDefinedHierarchyView.ParentLabelName
    Get
      Return CStr(Getter("ParentLabelName"))
    End Get
    Set(ByVal Value As String)
      Setter("ParentLabelName", Value)
    End Set
  End Property

  Public Overridable Property AddedBy() As String Implements IUserDefinedHierarchyView.AddedBy
    Get
      Return CStr(Getter("AddedBy"))
    End Get
    Set(ByVal Value As String)
      Setter("AddedBy", Value)
    End Set
  End Property

  ''' <summary>
  ''' CDate of Nothing gives Date.MinValue, so an unset AddedOn reads as that value rather than
  ''' raising.
  ''' </summary>
  Public Overridable Property AddedOn() As Date Implements IUserDefinedHierarchyView.AddedOn
    Get
      Return CDate(Getter("AddedOn"))
    End Get
    Set(ByVal Value As Date)
      Setter("AddedOn", Value)
    End Set
  End Property

  Public Overridable Property ChangedBy() As String Implements IUserDefinedHierarchyView.ChangedBy
    Get
      Return CStr(Getter("ChangedBy"))
    End Get
    Set(ByVal Value As String)
      Setter("ChangedBy", Value)
    End Set
  End Property

  Public Overridable Property ChangedOn() As Date Implements IUserDefinedHierarchyView.ChangedOn
    Get
      Return CDate(Getter("ChangedOn"))
    End Get
    Set(ByVal Value As Date)
      Setter("ChangedOn", Value)
    End Set
  End Property

  ''' <summary>
  ''' CLng keeps values beyond Integer.MaxValue, for example 3,000,000,000, which CInt would reject.
  ''' </summary>
  Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedHierarchyView.ConcurrencyId
    Get
      Return CLng(Getter("ConcurrencyId"))
    End Get
    Set(ByVal Value As Long)
      Setter("ConcurrencyId", Value)
    End Set
  End Property

  Public Overridable Property NonmemberSubscription() As Boolean Implements IUserDefinedHierarchyView.NonmemberSubscription
    Get
      Return CBool(Getter("NonmemberSubscription"))
    End Get
    Set(ByVal Value As Boolean)
      Setter("NonmemberSubscription", Value)
    End Set
  End Property

  Public Overridable Property NonmemberLoc() As Boolean Implements IUserDefinedHierarchyView.NonmemberLoc
    Get
      Return CBool(Getter("NonmemberLoc"))
    End Get
    Set(ByVal Value As Boolean)
      Setter("NonmemberLoc", Value)
    End Set
  End Property

  Public Overridable Property CustomerClass() As String Implements IUserDefinedHierarchyView.CustomerClass
    Get
      Return CStr(Getter("CustomerClass"))
    End Get
    Set(ByVal Value As String)
      Setter("CustomerClass", Value)
    End Set
  End Property
#End Region

End Class
End Namespace
