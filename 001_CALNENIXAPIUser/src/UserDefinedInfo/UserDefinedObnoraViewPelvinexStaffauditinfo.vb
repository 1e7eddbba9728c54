' Exposes one row of staff audit data as a read-only, typed object. Each property passes its own
' name to the inherited Getter and casts the returned object to the declared type, so values can
' only come from data the base class already holds. That data arrives through the constructors,
' either a DataRow handed over with a container or a serialized stream. The class keeps no fields
' of its own, so all state lives in the BusinessObject base.
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.Data
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' The class is marked Serializable and has the (SerializationInfo, StreamingContext) constructor,
''' so it can round-trip through .NET serialization with the base restoring the state.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewPelvinexStaffauditinfo
  Inherits BusinessObject
  Implements IUserDefinedObnoraViewPelvinexStaffauditinfo


#Region " Constructors "
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Passes Nothing as the row, so the object is tied to its container but starts without row data.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection)
    MyBase.New(Container, Nothing)
  End Sub

  ''' <summary>
  ''' The main way to bind a loaded view row; every property below reads from state set up here.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
    MyBase.New(Container, Row)
  End Sub

  ''' <summary>
  ''' Builds the object from a schema alone, with no container or row.
  ''' </summary>
  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub

  ''' <summary>
  ''' Deserialization constructor. It must stay, with this exact signature, for the Serializable
  ''' attribute to work.
  ''' </summary>
  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub
#End Region

#Region "Properties"

  ''' <summary>
  ''' The string given to Getter is the lookup key. It must match the property name, so renaming one
  ''' without the other breaks the read.
  ''' </summary>
  Public Overridable ReadOnly Property AuditStaffId() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.AuditStaffId
    Get
      Return CType(Me.Getter("AuditStaffId"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property AuditStaffName() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.AuditStaffName
    Get
      Return CType(Me.Getter("AuditStaffName"), String)
    End Get
  End Property

  ''' <summary>
  ''' For a value type, VB's CType turns a Nothing result from Getter into 0, while a value that
  ''' cannot convert to Long raises InvalidCastException.
  ''' </summary>
  Public Overridable ReadOnly Property AuditId() As Long Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.AuditId
    Get
      Return CType(Me.Getter("AuditId"), Long)
    End Get
  End Property

  Public Overridable ReadOnly Property PlanId() As Long Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.PlanId
    Get
      Return CType(Me.Getter("PlanId"), Long)
    End Get
  End Property

  Public Overridable ReadOnly Property PlanDescription() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.PlanDescription
    Get
      Return CType(Me.Getter("PlanDescription"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property PlanMonth() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.PlanMonth
    Get
      Return CType(Me.Getter("PlanMonth"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property PlanYear() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.PlanYear
    Get
      Return CType(Me.Getter("PlanYear"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property CustomerMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.CustomerMasterCustomerId
    Get
      Return CType(Me.Getter("CustomerMasterCustomerId"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property CustomerName() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.CustomerName
    Get
      Return CType(Me.Getter("CustomerName"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property ContactMasterCustomerId() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.ContactMasterCustomerId
    Get
      Return CType(Me.Getter("ContactMasterCustomerId"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property ContactName() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.ContactName
    Get
      Return CType(Me.Getter("ContactName"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property ContactFormattedAddress() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.ContactFormattedAddress
    Get
      Return CType(Me.Getter("ContactFormattedAddress"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property PlanStaffName() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.PlanStaffName
    Get
      Return CType(Me.Getter("PlanStaffName"), String)
    End Get
  End Property

  ''' <summary>
  ''' Like the Long properties, a Nothing result becomes 0D here rather than raising an error.
  ''' </summary>
  Public Overridable ReadOnly Property TotalPrice() As Decimal Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.TotalPrice
    Get
      Return CType(Me.Getter("TotalPrice"), Decimal)
    End Get
  End Property

  ''' <summary>
  ''' CType of Nothing to DateTime gives DateTime.MinValue, so an unset date reads as that minimum
  ''' rather than as an error.
  ''' </summary>
  Public Overridable ReadOnly Property DateReceived() As DateTime Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.DateReceived
    Get
      Return CType(Me.Getter("DateReceived"), DateTime)
    End Get
  End Property

  Public Overridable ReadOnly Property LocationName() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.LocationName
    Get
      Return CType(Me.Getter("LocationName"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property ComplianceOfficer() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.ComplianceOfficer
    Get
      Return CType(Me.Getter("ComplianceOfficer"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property Result() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.Result
    Get
      Return CType(Me.Getter("Result"), String)
    End Get
  End Property

  Public Overridable ReadOnly Property DateResult() As DateTime Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.DateResult
    Get
      Return CType(Me.Getter("DateResult"), DateTime)
    End Get
  End Property

  Public Overridable ReadOnly Property AuditingAuth() As String Implements IUserDefinedObnoraViewPelvinexStaffauditinfo.AuditingAuth
    Get
      Return CType(Me.Getter("AuditingAuth"), String)
    End Get
  End Property

#End Region


End Class
End Namespace
