' Represents one record of its table as a serializable business object. Each of its nine typed
' properties forwards to the base object's getter and setter under the property's own name. The
' matching collection class builds the schema and creates, fills and holds these items. Every
' constructor only passes its arguments to the base, so the base decides whether an item starts
' empty, wraps an existing DataRow, is built from a schema or is rebuilt from serialized data.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

    ''' <summary>
    ''' One row of USR_MELSALIN_TEMP_PROJECTORDER. All columns live in the base object and are reached by
    ''' property name through getter and setter.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMelsalinTempProjectorder
        Inherits CALNENIX.API.Core.BusinessObject
        Implements IUserDefinedMelsalinTempProjectorder

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(Container As IBusinessObjectCollection)
            ' Passes Nothing as the row, so the item is created for the container without being
            ' bound to an existing DataRow.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(Container As IBusinessObjectCollection, Row As System.Data.DataRow)
            ' Used when the data is already loaded: the item wraps the given DataRow that belongs
            ' to the container.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(Schema As CALNENIX.API.Core.ISchema)
            ' Builds the item from a schema alone, without passing a container or a row.
            MyBase.New(Schema)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            ' Deserialization constructor matching the SerializationInfo/StreamingContext
            ' signature; all restoring of state is left to the base.
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Properties"
        Public Overridable Property RunId As System.String Implements IUserDefinedMelsalinTempProjectorder.RunId
            Get
                ' The key string must stay identical to the Name given to this column in the
                ' collection's InitializeSchema ("RunId" there as well), so rename both together.
                Return getter("RunId")
            End Get
            Set
                setter("RunId", Value)
            End Set
        End Property

        Public Overridable Property OrderNumber As System.String Implements IUserDefinedMelsalinTempProjectorder.OrderNumber
            Get
                Return getter("OrderNumber")
            End Get
            Set
                setter("OrderNumber", Value)
            End Set
        End Property

        Public Overridable Property OrderLineNumber As System.Decimal Implements IUserDefinedMelsalinTempProjectorder.OrderLineNumber
            Get
                ' The value from getter is converted to Decimal implicitly, so a stored value that
                ' cannot be converted raises an InvalidCastException here rather than in the base.
                Return getter("OrderLineNumber")
            End Get
            Set
                setter("OrderLineNumber", Value)
            End Set
        End Property

        Public Overridable Property AddedBy As System.String Implements IUserDefinedMelsalinTempProjectorder.AddedBy
            Get
                Return getter("AddedBy")
            End Get
            Set
                setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn As System.DateTime Implements IUserDefinedMelsalinTempProjectorder.AddedOn
            Get
                ' Same implicit conversion, here to DateTime; a stored value that is not a date
                ' cannot be returned.
                Return getter("AddedOn")
            End Get
            Set
                setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy As System.String Implements IUserDefinedMelsalinTempProjectorder.ChangedBy
            Get
                Return getter("ChangedBy")
            End Get
            Set
                setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn As System.DateTime Implements IUserDefinedMelsalinTempProjectorder.ChangedOn
            Get
                Return getter("ChangedOn")
            End Get
            Set
                setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId As System.Int64 Implements IUserDefinedMelsalinTempProjectorder.ConcurrencyId
            Get
                ' The getter result is implicitly converted to Int64, which fails for a value that
                ' is not numeric or lies outside Int64's range.
                Return getter("ConcurrencyId")
            End Get
            Set
                setter("ConcurrencyId", Value)
            End Set
        End Property

        Public Overridable Property ProjectId As System.Int64 Implements IUserDefinedMelsalinTempProjectorder.ProjectId
            Get
                Return getter("ProjectId")
            End Get
            Set
                setter("ProjectId", Value)
            End Set
        End Property

#End Region

    End Class

End Namespace
