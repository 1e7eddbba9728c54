' Represents one special-project task row as a business object. Each property reads and writes a
' named value through the inherited Getter and Setter, so the class keeps no fields of its own.
' The name string each property passes is the link to the matching column entry that
' UserDefinedPelvinexSpecTasks builds in its schema. The constructors only forward to
' BusinessObject. They choose whether the object starts empty, belongs to a collection, wraps a
' DataRow, uses a given schema or is rebuilt from serialized data.
Imports CALNENIX.API.Core

Imports System.ComponentModel

Namespace UserDefinedInfo
#Region "Class UserDefinedPelvinexSpecTask"

    ''' <summary>
    ''' Serializable is not inherited from the base class, so it is declared here again for
    ''' instances of this type to be serializable.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedPelvinexSpecTask
        Inherits BusinessObject
        Implements IUserDefinedPelvinexSpecTask

#Region " Implement Interfaces "

#Region " Constructors "

        '------------------------------------------------------------------------
        Public Sub New()
            MyBase.New()
        End Sub
        '------------------------------------------------------------------------
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        '------------------------------------------------------------------------
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        '------------------------------------------------------------------------
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub
        '------------------------------------------------------------------------
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The runtime calls this deserialization constructor with exactly these two parameter
            ' types when it rebuilds a serialized instance, so the signature must stay as it is.
            MyBase.New(info, context)
        End Sub

#End Region


        Public Overridable Overloads Property ProjectId() As Long Implements IUserDefinedPelvinexSpecTask.ProjectId
            Get
                ' CType of Nothing to Long gives 0, so an unset id reads as 0. A stored value that
                ' cannot convert to Long raises InvalidCastException.
                Return CType(Getter("ProjectId"), Long)
            End Get
            Set(ByVal Value As Long)
                ' The setter uses the same name string as the getter, and that shared string is
                ' what ties a written value to the one read back.
                Setter("ProjectId", Value)
            End Set
        End Property

        Public Overridable Overloads Property TaskId() As Long Implements IUserDefinedPelvinexSpecTask.TaskId
            Get
                Return CType(Getter("TaskId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("TaskId", Value)
            End Set
        End Property

        Public Overridable Overloads Property Task() As String Implements IUserDefinedPelvinexSpecTask.Task
            Get
                ' A missing value converts to Nothing rather than to an empty string, so string
                ' methods called on the result need a Nothing check first.
                Return CType(Getter("Task"), String)
            End Get
            Set(ByVal Value As String)
                Setter("Task", Value)
            End Set
        End Property

        Public Overridable Overloads Property DateComplete() As Date Implements IUserDefinedPelvinexSpecTask.DateComplete
            Get
                ' Date and DateTime are the same type in Visual Basic. A missing value converts to
                ' Date.MinValue, so an absent completion date reads as that value rather than as
                ' empty.
                Return CType(Getter("DateComplete"), DateTime)
            End Get
            Set(ByVal Value As Date)
                Setter("DateComplete", Value)
            End Set
        End Property

        Public Overridable Overloads Property Note() As String Implements IUserDefinedPelvinexSpecTask.Note
            Get
                Return CType(Getter("Note"), String)
            End Get
            Set(ByVal Value As String)
                Setter("Note", Value)
            End Set
        End Property

        Public Overridable Overloads Property AddedBy() As String Implements IUserDefinedPelvinexSpecTask.AddedBy
            Get
                Return CType(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Overloads Property AddedOn() As Date Implements IUserDefinedPelvinexSpecTask.AddedOn
            Get
                Return CType(Getter("AddedOn"), DateTime)
            End Get
            Set(ByVal Value As Date)
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Overloads Property ChangedBy() As String Implements IUserDefinedPelvinexSpecTask.ChangedBy
            Get
                Return CType(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Overloads Property ChangedOn() As Date Implements IUserDefinedPelvinexSpecTask.ChangedOn
            Get
                Return CType(Getter("ChangedOn"), DateTime)
            End Get
            Set(ByVal Value As Date)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Overloads Property ConcurrencyId() As Long Implements IUserDefinedPelvinexSpecTask.ConcurrencyId
            Get
                Return CType(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property
#End Region

    End Class

#End Region

   
End Namespace
