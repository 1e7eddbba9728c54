Imports System.Runtime.Serialization

Imports CALNENIX
Imports CALNENIX.API
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    ' base object

    '''<summary>
    ''' A UserDefinedPelvinexSpecNote object.
    '''</summary>
    <Serializable()>
    Public Class UserDefinedPelvinexSpecNote
        Inherits BusinessObject
        Implements IUserDefinedPelvinexSpecNote

#Region "constructors"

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

        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region " Public Interface "

        ' Read/write instance properties of the UserDefinedPelvinexSpecNote implemented from IUserDefinedPelvinexSpecNote.

        Public Overridable Property ProjectId() As Long Implements IUserDefinedPelvinexSpecNote.ProjectId
            Get
                Return Me.Getter("ProjectId")
            End Get
            Set(Value As Long)
                Me.Setter("ProjectId", Value)
            End Set
        End Property

        Public Overridable Property NoteId() As Long Implements IUserDefinedPelvinexSpecNote.NoteId
            Get
                Return Me.Getter("NoteId")
            End Get
            Set(Value As Long)
                Me.Setter("NoteId", Value)
            End Set
        End Property

        Public Overridable Property Note() As String Implements IUserDefinedPelvinexSpecNote.Note
            Get
                Return Me.Getter("Note")
            End Get
            Set(Value As String)
                Me.Setter("Note", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedPelvinexSpecNote.AddedBy
            Get
                Return Me.Getter("AddedBy")
            End Get
            Set(Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedPelvinexSpecNote.AddedOn
            Get
                Return Me.Getter("AddedOn")
            End Get
            Set(Value As Date)
                Me.Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedPelvinexSpecNote.ChangedBy
            Get
                Return Me.Getter("ChangedBy")
            End Get
            Set(Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedPelvinexSpecNote.ChangedOn
            Get
                Return Me.Getter("ChangedOn")
            End Get
            Set(Value As Date)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedPelvinexSpecNote.ConcurrencyId
            Get
                Return Me.Getter("ConcurrencyId")
            End Get
            Set(Value As Long)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property

#End Region

    End Class

End Namespace
