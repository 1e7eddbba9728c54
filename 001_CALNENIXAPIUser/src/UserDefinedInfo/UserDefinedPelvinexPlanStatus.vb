' Wraps one plan-status record as a serializable business object. Every property is read and
' written through the inherited Getter and Setter, each keyed by the property's own name. The
' constructors pass straight to BusinessObject, covering a bare instance, one attached to a
' collection with or without a data row, one built from a schema, and one rebuilt by
' serialization. StatusCode holds a code object, and StatusCodeString offers the same value as its
' plain code text.
Imports System.Runtime.Serialization

Imports CALNENIX
Imports CALNENIX.API
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    '''<summary>
    ''' A UserDefinedPelvinexPlanStatus object.
    '''</summary>
    <Serializable()>
    Public Class UserDefinedPelvinexPlanStatus
        Inherits BusinessObject
        Implements IUserDefinedPelvinexPlanStatus

#Region "constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Attaches the object to its collection without a data row, by passing Nothing for the row
        ''' to the base constructor.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Binds the object to an existing row of its collection, so the base class supplies its
        ''' stored values from that row.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Serialization constructor, with the signature .NET calls when rebuilding a Serializable
        ''' type that uses custom serialization; all state is restored by the base class.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "properties"

        ''' <summary>
        ''' The key string, not the property name, decides which stored value Getter and Setter use,
        ''' so a rename must keep the two in step.
        ''' </summary>
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedPelvinexPlanStatus.MasterCustomerId
            Get
                Return Me.Getter("MasterCustomerId")
            End Get
            Set(Value As String)
                Me.Setter("MasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedPelvinexPlanStatus.SubcustomerId
            Get
                Return Me.Getter("SubcustomerId")
            End Get
            Set(Value As Integer)
                Me.Setter("SubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property PlanId() As Long Implements IUserDefinedPelvinexPlanStatus.PlanId
            Get
                Return Me.Getter("PlanId")
            End Get
            Set(Value As Long)
                Me.Setter("PlanId", Value)
            End Set
        End Property

        Public Overridable Property StatusCode() As ICode Implements IUserDefinedPelvinexPlanStatus.StatusCode
            Get
                Return Me.Getter("StatusCode")
            End Get
            Set(ByVal Value As ICode)
                Me.Setter("StatusCode", Value)
            End Set
        End Property

        Public Overridable Property StatusCodeString() As String Implements IUserDefinedPelvinexPlanStatus.StatusCodeString
            Get
                ' Reads the stored StatusCode value directly and maps a missing code to an empty
                ' string, so callers get "" instead of Nothing when no status is set.
                Dim item As ICode = Me.Getter("StatusCode")
                If item Is Nothing Then
                    Return String.Empty
                Else
                    Return item.Code
                End If
            End Get
            Set(ByVal Value As String)
                ' Looks the text up in the code list reached through the current StatusCode value
                ' and converts the matching entry to a code object; the string is a lookup key, so
                ' it must name an entry in that list.
                Me.StatusCode = StatusCode.List.Item(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property Weight() As Decimal Implements IUserDefinedPelvinexPlanStatus.Weight
            Get
                Return Me.Getter("Weight")
            End Get
            Set(Value As Decimal)
                Me.Setter("Weight", Value)
            End Set
        End Property

        Public Overridable Property DateComplete() As Date Implements IUserDefinedPelvinexPlanStatus.DateComplete
            Get
                Return Me.Getter("DateComplete")
            End Get
            Set(Value As Date)
                Me.Setter("DateComplete", Value)
            End Set
        End Property

        Public Overridable Property CompletedBy() As String Implements IUserDefinedPelvinexPlanStatus.CompletedBy
            Get
                Return Me.Getter("CompletedBy")
            End Get
            Set(Value As String)
                Me.Setter("CompletedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedBy As String Implements IUserDefinedPelvinexPlanStatus.AddedBy
            Get
                Return Me.Getter("AddedBy")
            End Get
            Set(Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedPelvinexPlanStatus.AddedOn
            Get
                Return Me.Getter("AddedOn")
            End Get
            Set(Value As Date)
                Me.Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy As String Implements IUserDefinedPelvinexPlanStatus.ChangedBy
            Get
                Return Me.Getter("ChangedBy")
            End Get
            Set(Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedPelvinexPlanStatus.ChangedOn
            Get
                Return Me.Getter("ChangedOn")
            End Get
            Set(Value As Date)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' Read and written like any other field; this class adds no increment or check of its own.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedPelvinexPlanStatus.ConcurrencyId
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
