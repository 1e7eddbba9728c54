' Represents one processed-record row as a business object with typed properties over named values
' kept by the inherited Getter and Setter. Each getter converts the stored Object with CType under
' Option Strict Off, and each setter passes the value on under the same key string. The
' constructors only forward to BusinessObject, one for each creation path: bare, in a container,
' from a container and data row, from a schema, or from serialized data. The key strings must
' match the property names in whatever schema the owning collection registers, or reads and writes
' will not reach the right column.
Option Strict Off
Option Explicit On 

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	
<Serializable()> _
Public Class UserDefinedSvcPesmgmtProcessed
    Inherits BusinessObject
    Implements IUserDefinedSvcPesmgmtProcessed

#Region "Constructors"
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub
    ''' <summary>
    ''' This signature is the one deserialization looks for, so it must stay for the Serializable
    ''' attribute to round-trip the object.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
#End Region

#Region "Strongly Typed Property Accessors"
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedSvcPesmgmtProcessed.MasterCustomerId
        Get
            Return CType(Getter("MasterCustomerId"), String)
        End Get
        Set(ByVal Value As String)
            Setter("MasterCustomerId", Value)
        End Set
    End Property

    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedSvcPesmgmtProcessed.SubcustomerId
        Get
            ' If Getter returns Nothing, CType gives 0, so an unset SubcustomerId cannot be told
            ' apart from a stored 0.
            Return CType(Getter("SubcustomerId"), Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("SubcustomerId", Value)
        End Set
    End Property

    Public Overridable Property ProcessId() As Integer Implements IUserDefinedSvcPesmgmtProcessed.ProcessId
        Get
            ' ProcessId converts the same way; Nothing reads back as 0.
            Return CType(Getter("ProcessId"), Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("ProcessId", Value)
        End Set
    End Property

    Public Overridable Property OrderNumber() As String Implements IUserDefinedSvcPesmgmtProcessed.OrderNumber
        Get
            Return CType(Getter("OrderNumber"), String)
        End Get
        Set(ByVal Value As String)
            Setter("OrderNumber", Value)
        End Set
    End Property

    Public Overridable Property FailureMessage() As String Implements IUserDefinedSvcPesmgmtProcessed.FailureMessage
        Get
            ' FailureMessage is a plain string, so an unset value reads back as Nothing rather
            ' than an empty string.
            Return CType(Getter("FailureMessage"), String)
        End Get
        Set(ByVal Value As String)
            Setter("FailureMessage", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedSvcPesmgmtProcessed.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedSvcPesmgmtProcessed.AddedOn
        Get
            ' Nothing converts to Date.MinValue, so an unset AddedOn or ChangedOn reads as that
            ' value rather than failing.
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedSvcPesmgmtProcessed.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedSvcPesmgmtProcessed.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedSvcPesmgmtProcessed.ConcurrencyId
        Get
            ' ConcurrencyId is held as a Long; Nothing converts to 0L.
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

End Class
End Namespace
