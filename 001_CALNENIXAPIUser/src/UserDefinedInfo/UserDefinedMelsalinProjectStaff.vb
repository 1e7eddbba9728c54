' Represents one staff assignment record, a user attached to a project with audit and concurrency
' fields, as a serializable business object. Each property reads and writes its value through the
' inherited Getter and Setter by a property name. That name must match a name registered in
' UserDefinedMelsalinProjectStaffs.InitializeSchema, so renaming only one side breaks the mapping.
' The constructors only forward to BusinessObject, covering a detached object, one owned by a
' collection, one given a DataRow, one built from a schema and one rebuilt by deserialization.
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo


    <Serializable()> _
    Public Class UserDefinedMelsalinProjectStaff
        Inherits BusinessObject
        Implements IUserDefinedMelsalinProjectStaff

#Region " Class Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor that goes with the Serializable attribute on the class; it
        ''' hands info and context straight to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                        ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " Interface Implementation IUserDefinedMelsalinProjectStaff "

        ''' <summary>
        ''' Together with UserId this forms the record key (KeyPosition 1 and 2 in the schema), and
        ''' the schema limits it to 0 through 999999999999.
        ''' </summary>
        Public Overridable Property ProjectId() As Long Implements IUserDefinedMelsalinProjectStaff.ProjectId
            Get
                Return Getter("ProjectId")
            End Get
            Set(ByVal Value As Long)
                Setter("ProjectId", Value)
            End Set
        End Property

        Public Overridable Property UserId() As String Implements IUserDefinedMelsalinProjectStaff.UserId
            Get
                Return Getter("UserId")
            End Get
            Set(ByVal Value As String)
                Setter("UserId", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedMelsalinProjectStaff.AddedBy
            Get
                Return Getter("AddedBy")
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedMelsalinProjectStaff.AddedOn
            Get
                Return Getter("AddedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedMelsalinProjectStaff.ChangedBy
            Get
                Return Getter("ChangedBy")
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedMelsalinProjectStaff.ChangedOn
            Get
                Return Getter("ChangedOn")
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Mapped to CONCURRENCY_ID, required and defaulting to 0; this class stores it like any
        ''' other value and never changes it by itself.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMelsalinProjectStaff.ConcurrencyId
            Get
                Return Getter("ConcurrencyId")
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

#End Region

    End Class

End Namespace
