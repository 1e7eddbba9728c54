' Represents one dues split record: owner and split customer identifiers and labels, a split
' percent, start and end dates, an attention customer with its label, address id and formatted
' address, and audit and concurrency values. The class keeps no fields of its own. Every property
' reads and writes through the inherited Getter and Setter, using the property's own name as the
' key, and converts the result with CStr, CInt, CDec, CDate or CLng. The constructors only forward
' to the BusinessObject base, with or without a containing collection, a DataRow or a schema.
#Region "Imports statements"

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization

Imports CALNENIX.API.User.UserDefinedCustomer
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
#End Region

Namespace UserDefinedInfo

#Region "User Defined Customer Dues Splits"

#Region "UserDefinedCustomerDuesSplit class"

    ''' <summary>
    ''' All properties are Overridable, so a subclass can change how one field is read or written
    ''' while callers still work through IUserDefinedCustomerDuesSplit.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCustomerDuesSplit
        Inherits BusinessObject
        Implements IUserDefinedCustomerDuesSplit


#Region "Constructors"

        Public Sub New()
            MyBase.New()

        End Sub


        ''' <summary>
        ''' Passes Nothing as the row, so the object joins the collection without being tied to an
        ''' existing DataRow.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        ''' <summary>
        ''' Builds the object against a schema alone, with no owning collection.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

#End Region


#Region "Serialization support"

        ''' <summary>
        ''' Follows the ISerializable constructor signature, so formatter-based deserialization can
        ''' rebuild the object through the base.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

        End Sub

#End Region

        ''' <summary>
        ''' Each key string is spelled exactly like its property, so renaming a property without
        ''' also changing the key would leave it bound to the old field. CStr turns a Nothing from
        ''' Getter into Nothing, but throws InvalidCastException on DBNull.
        ''' </summary>
        Public Overridable Property OwnerMasterCustomerId() As String Implements IUserDefinedCustomerDuesSplit.OwnerMasterCustomerId
            Get
                Return CStr(Getter("OwnerMasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("OwnerMasterCustomerId", Value)
            End Set
        End Property
        ''' <summary>
        ''' CInt turns a Nothing from Getter into 0, so an unset subcustomer reads the same as
        ''' subcustomer 0. A DBNull value throws InvalidCastException.
        ''' </summary>
        Public Overridable Property OwnerSubcustomerId() As Integer Implements IUserDefinedCustomerDuesSplit.OwnerSubcustomerId
            Get
                Return CInt(Getter("OwnerSubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("OwnerSubcustomerId", Value)
            End Set
        End Property
        Public Overridable Property OwnerLabelName() As String Implements IUserDefinedCustomerDuesSplit.OwnerLabelName
            Get
                Return CStr(Getter("OwnerLabelName"))
            End Get
            Set(ByVal Value As String)
                Setter("OwnerLabelName", Value)
            End Set
        End Property
        Public Overridable Property SplitMasterCustomerId() As String Implements IUserDefinedCustomerDuesSplit.SplitMasterCustomerId
            Get
                Return CStr(Getter("SplitMasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("SplitMasterCustomerId", Value)
            End Set
        End Property
        Public Overridable Property SplitSubcustomerId() As Integer Implements IUserDefinedCustomerDuesSplit.SplitSubcustomerId
            Get
                Return CInt(Getter("SplitSubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("SplitSubcustomerId", Value)
            End Set
        End Property
        Public Overridable Property SplitLabelName() As String Implements IUserDefinedCustomerDuesSplit.SplitLabelName
            Get
                Return CStr(Getter("SplitLabelName"))
            End Get
            Set(ByVal Value As String)
                Setter("SplitLabelName", Value)
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps the percent exact, for example 33.33 stays 33.33 rather than a binary
        ''' approximation. Neither the getter nor the setter checks the range.
        ''' </summary>
        Public Overridable Property SplitPercent() As Decimal Implements IUserDefinedCustomerDuesSplit.SplitPercent
            Get
                Return CDec(Getter("SplitPercent"))
            End Get
            Set(ByVal Value As Decimal)
                Setter("SplitPercent", Value)
            End Set
        End Property
        ''' <summary>
        ''' CDate turns a Nothing from Getter into the default Date value, and a DBNull value throws
        ''' InvalidCastException.
        ''' </summary>
        Public Overridable Property StartDate() As Date Implements IUserDefinedCustomerDuesSplit.StartDate
            Get
                Return CDate(Getter("StartDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("StartDate", Value)
            End Set
        End Property
        ''' <summary>
        ''' Typed as Date rather than a nullable date, so an open-ended split cannot be reported as
        ''' Nothing through this property.
        ''' </summary>
        Public Overridable Property EndDate() As Date Implements IUserDefinedCustomerDuesSplit.EndDate
            Get
                Return CDate(Getter("EndDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("EndDate", Value)
            End Set
        End Property
        Public Overridable Property SplitAttentionMasterCustomerId() As String Implements IUserDefinedCustomerDuesSplit.SplitAttentionMasterCustomerId
            Get
                Return CStr(Getter("SplitAttentionMasterCustomerId"))
            End Get
            Set(ByVal Value As String)
                Setter("SplitAttentionMasterCustomerId", Value)
            End Set
        End Property
        Public Overridable Property SplitAttentionSubcustomerId() As Integer Implements IUserDefinedCustomerDuesSplit.SplitAttentionSubcustomerId
            Get
                Return CInt(Getter("SplitAttentionSubcustomerId"))
            End Get
            Set(ByVal Value As Integer)
                Setter("SplitAttentionSubcustomerId", Value)
            End Set
        End Property
        Public Overridable Property SplitAttentionLabelName() As String Implements IUserDefinedCustomerDuesSplit.SplitAttentionLabelName
            Get
                Return CStr(Getter("SplitAttentionLabelName"))
            End Get
            Set(ByVal Value As String)
                Setter("SplitAttentionLabelName", Value)
            End Set
        End Property
        ''' <summary>
        ''' CLng turns a Nothing from Getter into 0, the same reading as address id 0.
        ''' </summary>
        Public Overridable Property SplitCustomerAddressId() As Long Implements IUserDefinedCustomerDuesSplit.SplitCustomerAddressId
            Get
                Return CLng(Getter("SplitCustomerAddressId"))
            End Get
            Set(ByVal Value As Long)
                Setter("SplitCustomerAddressId", Value)
            End Set
        End Property
        Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerDuesSplit.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property
        Public Overridable Property AddedOn() As Date Implements IUserDefinedCustomerDuesSplit.AddedOn
            Get
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property
        Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerDuesSplit.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property
        Public Overridable Property ChangedOn() As Date Implements IUserDefinedCustomerDuesSplit.ChangedOn
            Get
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property
        ''' <summary>
        ''' Only stored and returned here. This class never increments or compares the value.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerDuesSplit.ConcurrencyId
            Get
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property


        ''' <summary>
        ''' Kept as its own keyed text value. Nothing in this class derives it from
        ''' SplitCustomerAddressId or the attention customer fields.
        ''' </summary>
        Public Overridable Property SplitAttentionFormattedAddress() As String Implements IUserDefinedCustomerDuesSplit.SplitAttentionFormattedAddress
            Get
                Return CStr(Getter("SplitAttentionFormattedAddress"))
            End Get
            Set(ByVal Value As String)
                Setter("SplitAttentionFormattedAddress", Value)
            End Set
        End Property

    End Class

#End Region

#End Region ' User Defined Customer Dues Splits

End Namespace
