' Represents one link between a customer activity and an order, with an optional note, audit
' fields and a concurrency id, as a business object that keeps its values in inherited storage.
' Every property reads through Getter and writes through Setter, using its own name as the key.
' Those keys are the same names that the UserDefinedCustomerActivityOrders schema declares, where
' CustomerActivityId and OrderNumber form the key. The constructors forward unchanged to
' BusinessObject.
Option Strict Off
Option Explicit On 
Imports CALNENIX.API.Core
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace UserDefinedInfo

#Region " UserDefinedCustomerActivityOrder "

    ''' <summary>
    ''' No fields are declared; property values exist only under the name keys passed to the base
    ''' class.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCustomerActivityOrder 
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedCustomerActivityOrder

#Region " IUserDefinedCustomerActivityOrder "

        Public Overridable Property CustomerActivityId() As Long Implements IUserDefinedCustomerActivityOrder.CustomerActivityId
            Get
                ' First key column in the collection's schema, limited there to 0 through
                ' 999999999999.
                Return CType( Getter("CustomerActivityId"), Long )
            End Get
            Set(ByVal Value As Long)
                Setter("CustomerActivityId", Value)
            End Set
        End Property
        Public Overridable Property OrderNumber() As String Implements IUserDefinedCustomerActivityOrder.OrderNumber
            Get
                ' Second key column, at most 10 characters in the schema; a Nothing from Getter
                ' stays Nothing here.
                Return CType( Getter("OrderNumber"), String )
            End Get
            Set(ByVal Value As String)
                Setter("OrderNumber", Value)
            End Set
        End Property
        Public Overridable Property Note() As String Implements IUserDefinedCustomerActivityOrder.Note
            Get
                ' Optional in the schema and capped at 255 characters, as are ChangedBy and
                ' ChangedOn.
                Return CType( Getter("Note"), String )
            End Get
            Set(ByVal Value As String)
                Setter("Note", Value)
            End Set
        End Property
        Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerActivityOrder.AddedBy
            Get
                Return CType( Getter("AddedBy"), String )
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property
        Public Overridable Property AddedOn() As Date Implements IUserDefinedCustomerActivityOrder.AddedOn
            Get
                ' The collection's CreateNew sets this to Now for each item it makes, so such
                ' items start with their creation time.
                Return CType( Getter("AddedOn"), Date )
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property
        Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerActivityOrder.ChangedBy
            Get
                Return CType( Getter("ChangedBy"), String )
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property
        Public Overridable Property ChangedOn() As Date Implements IUserDefinedCustomerActivityOrder.ChangedOn
            Get
                Return CType( Getter("ChangedOn"), Date )
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerActivityOrder.ConcurrencyId
            Get
                Return CType( Getter("ConcurrencyId"), Long )
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New( ByVal Container As IBusinessObjectCollection )
            ' Joins Container without a DataRow by passing Nothing for the row.
            MyBase.New( Container, Nothing )
        End Sub

        Public Sub New( ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow )
            MyBase.New( Container, Row )
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

#End Region

#Region " Serialization "

        ' This constructor is required by the .NET Framework in order to Deserialize an object
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Forwarded unchanged; with no fields of its own there is nothing further to restore.
            MyBase.New(info, context)
        End Sub

#End Region

    End Class

#End Region

End Namespace
