' Wraps one user-defined registration category record as a serializable business object whose
' typed properties read and write named values through the base BusinessObject's Getter and
' Setter. Each property passes a string key equal to its own name plus a type argument, so the
' value's type is chosen at the call site. The constructors only forward to BusinessObject, so a
' record can be built empty, attached to a collection, filled from a DataRow, shaped by a schema
' or restored by serialization.
Imports CALNENIX.API.Core
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo

    ''' <summary>
    ''' Marked Serializable and given the (SerializationInfo, StreamingContext) constructor below,
    ''' so the runtime serializer can rebuild an instance by handing its stored data to the base
    ''' constructor.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedRegistrationCategory
        Inherits BusinessObject
        Implements IUserDefinedRegistrationCategory

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Attaches the record to a collection without a data row; it passes Nothing where the
        ''' two-argument overload passes Row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Use this overload when the values already exist in a DataRow; the row and its container
        ''' go to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, _
            ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Builds a record from a schema alone, with no container or row.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        'Deserialization constructor
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' All restore work is left to BusinessObject, because this class declares no fields of
            ' its own to read back.
            MyBase.New(info, context)

        End Sub

#End Region

#Region "Properties"
        ''' <summary>
        ''' The key string is plain text that the compiler does not check, so it must be kept
        ''' identical to the property name when either one is renamed.
        ''' </summary>
        Public Overridable Property RegistrationCategoryId() As Long Implements IUserDefinedRegistrationCategory.RegistrationCategoryId
            Get
                Return Me.Getter(Of Long)("RegistrationCategoryId")
            End Get
            Set(ByVal Value As Long)
                Me.Setter("RegistrationCategoryId", Value)
            End Set
        End Property
    ''' <summary>
    ''' MasterCustomerId and SubcustomerId are read and written independently; nothing here checks
    ''' that they form a valid pair.
    ''' </summary>
    Public Overridable Property MasterCustomerId() As String Implements IUserDefinedRegistrationCategory.MasterCustomerId
        Get
            Return Me.Getter(Of String)("MasterCustomerId")
        End Get
        Set(ByVal Value As String)
            Me.Setter("MasterCustomerId", Value)
        End Set
    End Property
    Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedRegistrationCategory.SubcustomerId
        Get
            Return Me.Getter(Of Integer)("SubcustomerId")
        End Get
        Set(ByVal Value As Integer)
            Me.Setter("SubcustomerId", Value)
        End Set
    End Property
    Public Overridable Property RegistrationCategory() As String Implements IUserDefinedRegistrationCategory.RegistrationCategory
        Get
            Return Me.Getter(Of String)("RegistrationCategory")
        End Get
        Set(ByVal Value As String)
            Me.Setter("RegistrationCategory", Value)
        End Set
    End Property
    ''' <summary>
    ''' BeginDate and EndDate are plain DateTime values, and this class enforces no ordering between
    ''' them.
    ''' </summary>
    Public Overridable Property BeginDate() As DateTime Implements IUserDefinedRegistrationCategory.BeginDate
        Get
            Return Me.Getter(Of DateTime)("BeginDate")
        End Get
        Set(ByVal Value As DateTime)
            Me.Setter("BeginDate", Value)
        End Set
    End Property
    Public Overridable Property EndDate() As DateTime Implements IUserDefinedRegistrationCategory.EndDate
        Get
            Return Me.Getter(Of DateTime)("EndDate")
        End Get
        Set(ByVal Value As DateTime)
            Me.Setter("EndDate", Value)
        End Set
    End Property
    Public Overridable Property ManualFlag() As Boolean Implements IUserDefinedRegistrationCategory.ManualFlag
        Get
            Return Me.Getter(Of Boolean)("ManualFlag")
        End Get
        Set(ByVal Value As Boolean)
            Me.Setter("ManualFlag", Value)
        End Set
    End Property
    ''' <summary>
    ''' The audit fields AddedBy, AddedOn, ChangedBy and ChangedOn are ordinary settable properties;
    ''' nothing in this class fills them in.
    ''' </summary>
    Public Overridable Property AddedBy() As String Implements IUserDefinedRegistrationCategory.AddedBy
        Get
            Return Me.Getter(Of String)("AddedBy")
        End Get
        Set(ByVal Value As String)
            Me.Setter("AddedBy", Value)
        End Set
    End Property
    Public Overridable Property AddedOn() As DateTime Implements IUserDefinedRegistrationCategory.AddedOn
        Get
            Return Me.Getter(Of DateTime)("AddedOn")
        End Get
        Set(ByVal Value As DateTime)
            Me.Setter("AddedOn", Value)
        End Set
    End Property
    Public Overridable Property ChangedBy() As String Implements IUserDefinedRegistrationCategory.ChangedBy
        Get
            Return Me.Getter(Of String)("ChangedBy")
        End Get
        Set(ByVal Value As String)
            Me.Setter("ChangedBy", Value)
        End Set
    End Property
    Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedRegistrationCategory.ChangedOn
        Get
            Return Me.Getter(Of DateTime)("ChangedOn")
        End Get
        Set(ByVal Value As DateTime)
            Me.Setter("ChangedOn", Value)
        End Set
    End Property
    ''' <summary>
    ''' ConcurrencyId is stored and returned exactly as given; this class neither increments nor
    ''' compares it.
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedRegistrationCategory.ConcurrencyId
        Get
            Return Me.Getter(Of Long)("ConcurrencyId")
        End Get
        Set(ByVal Value As Long)
            Me.Setter("ConcurrencyId", Value)
        End Set
    End Property
#End Region

    End Class

End Namespace
