' Holds one confirmation text record for a facility customer and language. The record is valid
' between a start and end date and carries audit and concurrency fields. Every property reads and
' writes a named field through the inherited Getter and Setter, so storage and change handling
' stay in BusinessObject. The constructors only forward to the base, choosing whether the object
' starts bound to a collection, a data row or a schema. LanguageString is a text view over the
' same "Language" field that the Language property holds as a code object.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' Pairs with the SerializationInfo constructor below so instances can pass through .NET
''' serialization.
''' </summary>
<Serializable()> _
Public Class UserDefinedCustomerFacilityConfirmText
    Inherits BusinessObject
    Implements IUserDefinedCustomerFacilityConfirmText

#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' Passes Nothing as the row, so the object joins the container with no existing data row
        ' behind it.
        MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    'Constructor to support serialization.
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Hands all serialized state straight to the base; this class restores no field of its own
        ' here.
        MyBase.New(info, context)
    End Sub
#End Region

#Region "Properties"

    Public Overridable Property FacilityMasterCustomer() As String Implements IUserDefinedCustomerFacilityConfirmText.FacilityMasterCustomer
        Get
            Return CType(Getter("FacilityMasterCustomer"), String)
        End Get
        Set(ByVal Value As String)
            Setter("FacilityMasterCustomer", Value)
        End Set
    End Property

    Public Overridable Property FacilitySubcustomer() As Integer Implements IUserDefinedCustomerFacilityConfirmText.FacilitySubcustomer
        Get
            ' If Getter returns Nothing, CType converts it to 0, so an unset subcustomer reads as
            ' 0.
            Return CType(Getter("FacilitySubcustomer"), Integer)
        End Get
        Set(ByVal Value As Integer)
            Setter("FacilitySubcustomer", Value)
        End Set
    End Property

    Public Overridable Property Language() As ICode Implements IUserDefinedCustomerFacilityConfirmText.Language
        Get
            Return CType(Getter("Language"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("Language", Value)
        End Set
    End Property

    Public Overridable Property LanguageString() As String Implements IUserDefinedCustomerFacilityConfirmText.LanguageString
        Get
            ' Reads the raw field instead of the Language property, so an override of Language
            ' does not change what this getter returns.
            Dim LanguageCode As ICode = CType(Getter("Language"), ICode)
            ' An unset language gives an empty string rather than a null reference.
            If LanguageCode Is Nothing Then Return String.Empty
            Return LanguageCode.Code
        End Get
        Set(ByVal Value As String)
            ' Turns the text into a code object through Language.List and ToCodeObject, then
            ' assigns it through the Language property. The value therefore lands in the same
            ' "Language" field and passes through any override of Language.
            Language = Language.List(Value).ToCodeObject
        End Set
    End Property

    Public Overridable Property ConfirmText() As String Implements IUserDefinedCustomerFacilityConfirmText.ConfirmText
        Get
            Return CType(Getter("ConfirmText"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ConfirmText", Value)
        End Set
    End Property

    Public Overridable Property StartDate() As DateTime Implements IUserDefinedCustomerFacilityConfirmText.StartDate
        Get
            ' An unset date that Getter returns as Nothing becomes DateTime.MinValue after CType,
            ' and the same holds for EndDate, AddedOn and ChangedOn.
            Return CType(Getter("StartDate"), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Setter("StartDate", Value)
        End Set
    End Property

    Public Overridable Property EndDate() As DateTime Implements IUserDefinedCustomerFacilityConfirmText.EndDate
        Get
            Return CType(Getter("EndDate"), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Setter("EndDate", Value)
        End Set
    End Property


    Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerFacilityConfirmText.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As DateTime Implements IUserDefinedCustomerFacilityConfirmText.AddedOn
        Get
            Return CType(Getter("AddedOn"), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Setter("AddedOn", Value)
        End Set
    End Property


    Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerFacilityConfirmText.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedCustomerFacilityConfirmText.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerFacilityConfirmText.ConcurrencyId
        Get
            ' Like the other value-type properties, an unset value reads as 0 after CType.
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

End Class
End Namespace
