' Maps one service code record onto a BusinessObject whose field values are read and written only
' through the base Getter and Setter, each keyed by the property's name as a string. Flag, audit,
' concurrency, retention and account fields follow that same pattern. CategoryString is a text
' view of the Category code object: it reads Category's Code, and when assigned it turns the text
' into a code object and stores it back through Category. A related activity-code collection is
' exposed read-only through the same Getter.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' Serializable, together with the SerializationInfo constructor below, lets the object pass
''' through .NET runtime serialization, with all field state handled by BusinessObject.
''' </summary>
<Serializable()>
Public Class UserDefinedMelsalinServiceCode
    Inherits BusinessObject
    Implements IUserDefinedMelsalinServiceCode

    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' Creates an item owned by a collection with no DataRow yet, so the base receives Nothing for
    ''' the row; the next constructor supplies an existing row.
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
    ''' The deserialization constructor, which forwards to the base; the runtime calls it when
    ''' rebuilding a serialized instance.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.new(info, context)
    End Sub

#Region " Properties"

    ''' <summary>
    ''' Each property passes its own name as the key to Getter and Setter, so renaming a property
    ''' without changing the key string would point it at a different field.
    ''' </summary>
    Public Overridable Property OrganizationId() As String Implements IUserDefinedMelsalinServiceCode.OrganizationId
        Get
            Return CType(Getter("OrganizationId"), String)
        End Get
        Set(ByVal Value As String)
            Setter("OrganizationId", Value)
        End Set
    End Property

    Public Overridable Property ServiceCode() As String Implements IUserDefinedMelsalinServiceCode.ServiceCode
        Get
            Return CType(Getter("ServiceCode"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ServiceCode", Value)
        End Set
    End Property

    Public Overridable Property Description() As String Implements IUserDefinedMelsalinServiceCode.Description
        Get
            Return CType(Getter("Description"), String)
        End Get
        Set(ByVal Value As String)
            Setter("Description", Value)
        End Set
    End Property

    ''' <summary>
    ''' Under Option Strict the Object from Getter needs an explicit CType; if Getter returns
    ''' Nothing, the conversion gives False rather than throwing.
    ''' </summary>
    Public Overridable Property RMABillableFlag() As Boolean Implements IUserDefinedMelsalinServiceCode.RMABillableFlag
        Get
            Return CType(Getter("RMABillableFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("RMABillableFlag", Value)
        End Set
    End Property

    Public Overridable Property StaffBillableFlag() As Boolean Implements IUserDefinedMelsalinServiceCode.StaffBillableFlag
        Get
            Return CType(Getter("StaffBillableFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("StaffBillableFlag", Value)
        End Set
    End Property

    Public Overridable Property ActiveFlag() As Boolean Implements IUserDefinedMelsalinServiceCode.ActiveFlag
        Get
            Return CType(Getter("ActiveFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("ActiveFlag", Value)
        End Set
    End Property

    ''' <summary>
    ''' If Getter returns Nothing, CType to Date gives Date's default value (midnight, 1 January of
    ''' year 1), so an unset date cannot be told apart from that date here.
    ''' </summary>
    Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinServiceCode.AddedOn
        Get
            Return CType(Getter("AddedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinServiceCode.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinServiceCode.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinServiceCode.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), Date)
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Long matches the 64-bit concurrency value; if Getter returns Nothing, CType gives 0.
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinServiceCode.ConcurrencyId
        Get
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

    ''' <summary>
    ''' If Getter returns Nothing, CType to Integer gives 0.
    ''' </summary>
    Public Overridable Property RetentionYears() As Integer Implements IUserDefinedMelsalinServiceCode.RetentionYears
        Get
            Return CType(Getter("RetentionYears"), Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("RetentionYears", Value)
        End Set
    End Property

    Public Overridable Property StbAccount() As String Implements IUserDefinedMelsalinServiceCode.StbAccount
        Get
            Return CType(Getter("StbAccount"), String)
        End Get
        Set(ByVal Value As String)
            Setter("StbAccount", Value)
        End Set
    End Property

    Public Overridable Property StbAccountDescription() As String Implements IUserDefinedMelsalinServiceCode.StbAccountDescription
        Get
            Return CType(Getter("StbAccountDescription"), String)
        End Get
        Set(ByVal Value As String)
            Setter("StbAccountDescription", Value)
        End Set
    End Property

    Public Overridable Property StbOfficeDeptFlag() As Boolean Implements IUserDefinedMelsalinServiceCode.StbOfficeDeptFlag
        Get
            Return CType(Getter("StbOfficeDeptFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("StbOfficeDeptFlag", Value)
        End Set
    End Property

    ''' <summary>
    ''' Holds a code object rather than text, so it carries both the code and whatever else the
    ''' ICode implementation exposes.
    ''' </summary>
    Public Overridable Property Category() As ICode Implements IUserDefinedMelsalinServiceCode.Category
        Get
            Return CType(Getter("Category"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("Category", Value)
        End Set
    End Property

    Public Overridable Property CategoryString() As String Implements IUserDefinedMelsalinServiceCode.CategoryString
        Get
            ' Reads the underlying "Category" field directly instead of going through the Category
            ' property, so an override of Category does not change this result.
            Dim obj As ICode = CType(Getter("Category"), ICode)
            ' With no category the text form is String.Empty, not Nothing, so callers can compare
            ' or concatenate it without a null check.
            Return If(obj Is Nothing, String.Empty, obj.Code)

        End Get
        Set(ByVal Value As String)
            ' Passes the text to List on the current Category object and converts the result with
            ' ToCodeObject, then assigns it through the Category property so it is stored by the
            ' same Setter call.
            Category = Category.List(Value).ToCodeObject
        End Set
    End Property

#End Region

#Region " IHasChildren "

    ''' <summary>
    ''' Bindable(True) marks the child collection for data binding; it is read-only because the
    ''' collection object comes from Getter and callers change its contents rather than replacing
    ''' it.
    ''' </summary>
    <System.ComponentModel.Bindable(True)> _
    Public Overridable ReadOnly Property UserDefinedMelsalinActivityCodes() As IUserDefinedMelsalinActivityCodes
        Get
            Return CType(Getter("UserDefinedMelsalinActivityCodes"), IUserDefinedMelsalinActivityCodes)
        End Get
    End Property

#End Region

End Class
End Namespace
