' Represents one row of the USR_CUS_UPDATE_OTHER table as a business object. Every property reads
' and writes through the inherited Getter and Setter, keyed by the property name as a string.
' Those names must match the Name values that UserDefinedCustomerUpdateOthers.InitializeSchema
' registers, because that schema ties each name to its column, type and limits. The collection's
' CreateNew builds new items and stamps AddedOn. Its Fill loads items by filtering on the four key
' properties: MasterCustomerId, SubcustomerId, ChangeId and OtherChangeId.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports System.Security.Permissions
Imports System.Runtime.Serialization
Imports CALNENIX.API.Constants
Imports CALNENIX.Shared
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

#Region "Item"
    ''' <summary>
    ''' Marked Serializable to match the collection that holds it. The constructor taking
    ''' SerializationInfo and StreamingContext hands both to BusinessObject when an instance is
    ''' rebuilt from a serialized stream.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedCustomerUpdateOther
        Inherits BusinessObject
        Implements IUserDefinedCustomerUpdateOther

#Region "Constructors"

        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Passes Nothing as the row, so the item is tied to Container but starts without a backing
        ''' DataRow. Use the three-argument overload to bind an existing row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.new(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.new(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.new(info, context)
        End Sub

#End Region

#Region "Properties"

        'MasterCustomerId
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedCustomerUpdateOther.MasterCustomerId
            Get
                ' Each key string in this class equals a schema Name, not a column name such as
                ' MASTER_CUSTOMER_ID, so a rename has to be made here and in InitializeSchema
                ' together.
                Return CType(Getter("MasterCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedCustomerUpdateOther.SubcustomerId
            Get
                ' The schema limits SubcustomerId to 0 through 999 with a default of 0. If Getter
                ' yields Nothing, CType to Integer also gives 0.
                Return CType(Getter("SubcustomerId"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        'ChangeId
        Public Overridable Property ChangeId() As Long Implements IUserDefinedCustomerUpdateOther.ChangeId
            Get
                Return CType(Getter("ChangeId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ChangeId", Value)
            End Set
        End Property

        'OtherChangeId
        Public Overridable Property OtherChangeId() As Long Implements IUserDefinedCustomerUpdateOther.OtherChangeId
            Get
                ' Fourth part of the composite key, and the only property the schema marks
                ' IsAutoNumbered, with a default of 0.
                Return CType(Getter("OtherChangeId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("OtherChangeId", Value)
            End Set
        End Property

        'Description
        Public Overridable Property Description() As String Implements IUserDefinedCustomerUpdateOther.Description
            Get
                Return CType(Getter("Description"), String)
            End Get
            Set(ByVal Value As String)
                Setter("Description", Value)
            End Set
        End Property


        'LabelName
        Public Overridable Property LabelName() As String Implements IUserDefinedCustomerUpdateOther.LabelName
            Get
                Return CType(Getter("LabelName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("LabelName", Value)
            End Set
        End Property


#Region " Base tables properties "

#Region " Added by properties "

        'AddedBy
        Public Overridable Property AddedBy() As String Implements IUserDefinedCustomerUpdateOther.AddedBy
            Get
                Return CType(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        'AddedOn
        Public Overridable Property AddedOn() As DateTime Implements IUserDefinedCustomerUpdateOther.AddedOn
            Get
                ' CreateNew sets this when an item is made through the collection. For an item
                ' built another way, a Nothing from Getter would convert to DateTime.MinValue.
                Return CType(Getter("AddedOn"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("AddedOn", Value)
            End Set
        End Property

#End Region

#Region " Modified by properties "

        'Changedby
        Public Overridable Property ChangedBy() As String Implements IUserDefinedCustomerUpdateOther.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        'ChangedOn
        Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedCustomerUpdateOther.ChangedOn
            Get
                Return CType(Getter("ChangedOn"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property

#End Region

        'ConcurrencyId
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCustomerUpdateOther.ConcurrencyId
            Get
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

#End Region



#End Region

    End Class

#End Region

End Namespace
