' Represents one activity-code record as a business object whose typed properties read and write
' named values through the inherited Getter and Setter. Each property converts the Object from
' Getter with CType, which Option Strict Off allows without compile-time conversion checks. The
' string keys match the property names that UserDefinedMelsalinActivityCodes.InitializeSchema maps
' to columns of USR_MELSALIN_ACTIVITY_CODE, so renaming one side alone breaks the mapping. The
' constructors only forward to BusinessObject, one for each way an item can be built: from a
' container, a container and data row, a schema, or deserialization.
Option Strict Off
Option Explicit On 

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	
<Serializable()> _
Public Class UserDefinedMelsalinActivityCode
    Inherits BusinessObject
    Implements IUserDefinedMelsalinActivityCode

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
    ''' Deserialization constructor: the runtime looks for this SerializationInfo/StreamingContext
    ''' signature when rebuilding an ISerializable type, so removing it breaks the Serializable
    ''' round trip.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
#End Region

#Region "Strongly Typed Property Accessors"
    Public Overridable Property OrganizationId() As String Implements IUserDefinedMelsalinActivityCode.OrganizationId
        Get
            ' OrganizationId, ServiceCode and ActivityCode are key positions 1, 2 and 3 in the
            ' collection's schema, and the collection's Fill filters on exactly these three
            ' values.
            Return CType(Getter("OrganizationId"), String)
        End Get
        Set(ByVal Value As String)
            Setter("OrganizationId", Value)
        End Set
    End Property

    Public Overridable Property ServiceCode() As String Implements IUserDefinedMelsalinActivityCode.ServiceCode
        Get
            Return CType(Getter("ServiceCode"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ServiceCode", Value)
        End Set
    End Property

    Public Overridable Property ActivityCode() As String Implements IUserDefinedMelsalinActivityCode.ActivityCode
        Get
            Return CType(Getter("ActivityCode"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ActivityCode", Value)
        End Set
    End Property

    Public Overridable Property Description() As String Implements IUserDefinedMelsalinActivityCode.Description
        Get
            Return CType(Getter("Description"), String)
        End Get
        Set(ByVal Value As String)
            Setter("Description", Value)
        End Set
    End Property

    Public Overridable Property DisplayOrder() As Integer Implements IUserDefinedMelsalinActivityCode.DisplayOrder
        Get
            ' If Getter returns Nothing, CType yields 0, so an unset DisplayOrder reads as 0,
            ' which is also the schema default and lower bound.
            Return CType(Getter("DisplayOrder"), Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("DisplayOrder", Value)
        End Set
    End Property

    Public Overridable Property ActiveFlag() As Boolean Implements IUserDefinedMelsalinActivityCode.ActiveFlag
        Get
            ' Nothing converts to False here, the same value the schema gives ActiveFlag as its
            ' default.
            Return CType(Getter("ActiveFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("ActiveFlag", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinActivityCode.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinActivityCode.AddedOn
        Get
            ' Nothing converts to Date.MinValue; CreateNew in the collection sets AddedOn to
            ' Date.Now on every new item.
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinActivityCode.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinActivityCode.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinActivityCode.ConcurrencyId
        Get
            ' The schema marks ConcurrencyId required with range 0 to 999999999999; an unset value
            ' reads back as 0L through CType.
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

End Class
End Namespace
