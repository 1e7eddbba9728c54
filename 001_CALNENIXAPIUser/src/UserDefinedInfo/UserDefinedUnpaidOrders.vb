' Represents one unpaid order row whose field values are kept by the base business object and
' reached by name through Getter and Setter. Each key matches a property name in the schema built
' by the UserDefinedUnpaidOrderes collection, which maps it to a USR_UNPAID_ORDERS column, so the
' keys here and the schema names there must stay in step. The constructors forward their arguments
' unchanged, including the (info, context) form used when the object is deserialized.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo
    <System.Serializable()> _
    Public Class UserDefinedUnpaidOrders
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedUnpaidOrders

#Region " Serialization "
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub

#Region " Business Properties "
        ''' <summary>
        ''' OrderNumber and OrderLineNumber together form the key the collection's Fill filters on;
        ''' the schema caps OrderNumber at 10 characters.
        ''' </summary>
        Public Overridable Property OrderNumber() As String Implements IUserDefinedUnpaidOrders.OrderNumber
            Get
                Return CStr(Getter("OrderNumber"))
            End Get
            Set(ByVal Value As String)
                Setter("OrderNumber", Value)
            End Set
        End Property

        ''' <summary>
        ''' CDec returns a Decimal, so a line number keeps any fractional part; a Nothing value
        ''' becomes 0.
        ''' </summary>
        Public Overridable Property OrderLineNumber() As Decimal Implements IUserDefinedUnpaidOrders.OrderLineNumber
            Get
                Return CDec(Getter("OrderLineNumber"))
            End Get
            Set(ByVal Value As Decimal)
                Setter("OrderLineNumber", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedUnpaidOrders.AddedBy
            Get
                Return CStr(Getter("AddedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        ''' <summary>
        ''' The collection's CreateNew sets this to the creation time; assigning it here replaces
        ''' that stamp.
        ''' </summary>
        Public Overridable Property AddedOn() As Date Implements IUserDefinedUnpaidOrders.AddedOn
            Get
                Return CDate(Getter("AddedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedUnpaidOrders.ChangedBy
            Get
                Return CStr(Getter("ChangedBy"))
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedUnpaidOrders.ChangedOn
            Get
                Return CDate(Getter("ChangedOn"))
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' The schema limits this to 0 through 999999999999, although the Long type itself allows
        ''' the full 64-bit range.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedUnpaidOrders.ConcurrencyId
            Get
                Return CLng(Getter("ConcurrencyId"))
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        ''' <summary>
        ''' Both cycle dates are optional in the schema; if the stored value is Nothing, CDate
        ''' returns the default Date of 1 January of year 1 rather than Nothing.
        ''' </summary>
        Public Overridable Property CycleBeginDate() As Date Implements IUserDefinedUnpaidOrders.CycleBeginDate
            Get
                Return CDate(Getter("CycleBeginDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("CycleBeginDate", Value)
            End Set
        End Property

        Public Overridable Property CycleEndDate() As Date Implements IUserDefinedUnpaidOrders.CycleEndDate
            Get
                Return CDate(Getter("CycleEndDate"))
            End Get
            Set(ByVal Value As Date)
                Setter("CycleEndDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' The schema caps Subsystem at 4 characters.
        ''' </summary>
        Public Overridable Property Subsystem() As String Implements IUserDefinedUnpaidOrders.Subsystem
            Get
                Return CStr(Getter("Subsystem"))
            End Get
            Set(ByVal Value As String)
                Setter("Subsystem", Value)
            End Set
        End Property

#End Region
    End Class
End Namespace
