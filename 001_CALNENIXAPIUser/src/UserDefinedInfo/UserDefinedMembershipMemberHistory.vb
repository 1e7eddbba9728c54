' Holds one membership member-history record as typed properties over the BusinessObject base.
' Each value is read and written through the inherited Getter and Setter under a string key. The
' OfficeString and MonthReportingString properties reuse the key of their code property instead of
' having their own. They turn the code object into its plain code text, and a string back into a
' code object taken from the current object's list. The constructors only forward to
' BusinessObject, covering a standalone object, one inside a container with or without a DataRow,
' one built from a schema, and one rebuilt from serialized data.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations
Imports CALNENIX.Core
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedMembershipMemberHistory
    Inherits CALNENIX.API.Core.BusinessObject
    Implements IUserDefinedMembershipMemberHistory

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Joins a container collection without a backing row by passing Nothing as the DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Wraps an existing DataRow from the container, so the properties read that row's values.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds the object straight from a schema, with no container.
    ''' </summary>
    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Provides the constructor signature that .NET deserialization calls for a Serializable type.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Gets or sets the property that contains the code object for group code property Office.
    ''' </summary>
    Public Overridable Property Office() As CALNENIX.API.Core.ICode Implements IUserDefinedMembershipMemberHistory.Office
        Get
            ' The key "Office" is a literal and is independent of the property name. Renaming the
            ' property without changing the key keeps the old stored value.
            Return Getter("Office")
        End Get
        Set(ByVal Value As CALNENIX.API.Core.ICode)
            Setter("Office", Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the real value of the property that correspond to code object property Office.
    ''' </summary>
    Public Overridable Property OfficeString() As String Implements IUserDefinedMembershipMemberHistory.OfficeString
        Get
            Dim item As CALNENIX.API.Core.ICode
            ' Returns an empty string, not Nothing, when no Office code object is set.
            item = Getter("Office")
            If item Is Nothing Then
                Return String.Empty
            Else
                Return item.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Looks Value up in the list owned by the current Office code object and stores the
            ' matching code object. This setter relies on Office already holding a code object.
            Me.Office = Me.Office.List(Value).ToCodeObject
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the property that contains year property for code object property YearReporting.
    ''' </summary>
    Public Overridable Property YearReporting() As Decimal Implements IUserDefinedMembershipMemberHistory.YearReporting
        Get
            ' YearReporting is a plain Decimal property, not a code object, so it has no String
            ' companion.
            Return Getter("YearReporting")
        End Get
        Set(ByVal Value As Decimal)
            Setter("YearReporting", Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the property that contains the code object for group code property MonthReporting.
    ''' </summary>
    Public Overridable Property MonthReporting() As CALNENIX.API.Core.ICode Implements IUserDefinedMembershipMemberHistory.MonthReporting
        Get
            Return Getter("MonthReporting")
        End Get
        Set(ByVal Value As CALNENIX.API.Core.ICode)
            Setter("MonthReporting", Value)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the real value of the property that correspond to code object property MonthReporting.
    ''' </summary>
    Public Overridable Property MonthReportingString() As String Implements IUserDefinedMembershipMemberHistory.MonthReportingString
        Get
            Dim item As CALNENIX.API.Core.ICode
            ' Uses the same "MonthReporting" key as the code property, so both properties always
            ' reflect one stored value.
            item = Getter("MonthReporting")
            If item Is Nothing Then
                Return String.Empty
            Else
                Return item.Code
            End If
        End Get
        Set(ByVal Value As String)
            ' Works like OfficeString, and likewise depends on the MonthReporting code object that
            ' is already present.
            Me.MonthReporting = Me.MonthReporting.List(Value).ToCodeObject
        End Set
    End Property

    ''' <summary>
    ''' NewMonthlyCnt
    ''' </summary>
    Public Overridable Property NewMonthlyCnt() As Integer Implements IUserDefinedMembershipMemberHistory.NewMonthlyCnt
        Get
            ' The monthly counts and the actual and target aggregates are all Integer values
            ' stored under keys equal to their property names.
            Return Getter("NewMonthlyCnt")
        End Get
        Set(ByVal Value As Integer)
            Setter("NewMonthlyCnt", Value)
        End Set
    End Property

    ''' <summary>
    ''' NewMonthlyTargetCnt
    ''' </summary>
    Public Overridable Property NewMonthlyTargetCnt() As Integer Implements IUserDefinedMembershipMemberHistory.NewMonthlyTargetCnt
        Get
            Return Getter("NewMonthlyTargetCnt")
        End Get
        Set(ByVal Value As Integer)
            Setter("NewMonthlyTargetCnt", Value)
        End Set
    End Property

    ''' <summary>
    ''' CancelledMonthlyCnt
    ''' </summary>
    Public Overridable Property CancelledMonthlyCnt() As Integer Implements IUserDefinedMembershipMemberHistory.CancelledMonthlyCnt
        Get
            Return Getter("CancelledMonthlyCnt")
        End Get
        Set(ByVal Value As Integer)
            Setter("CancelledMonthlyCnt", Value)
        End Set
    End Property

    ''' <summary>
    ''' CancelledMonthlyTargetCnt
    ''' </summary>
    Public Overridable Property CancelledMonthlyTargetCnt() As Integer Implements IUserDefinedMembershipMemberHistory.CancelledMonthlyTargetCnt
        Get
            Return Getter("CancelledMonthlyTargetCnt")
        End Get
        Set(ByVal Value As Integer)
            Setter("CancelledMonthlyTargetCnt", Value)
        End Set
    End Property

    ''' <summary>
    ''' MembershipActualAggregate
    ''' </summary>
    Public Overridable Property MembershipActualAggregate() As Integer Implements IUserDefinedMembershipMemberHistory.MembershipActualAggregate
        Get
            Return Getter("MembershipActualAggregate")
        End Get
        Set(ByVal Value As Integer)
            Setter("MembershipActualAggregate", Value)
        End Set
    End Property

    ''' <summary>
    ''' MembershipTargetAggregate
    ''' </summary>
    Public Overridable Property MembershipTargetAggregate() As Integer Implements IUserDefinedMembershipMemberHistory.MembershipTargetAggregate
        Get
            Return Getter("MembershipTargetAggregate")
        End Get
        Set(ByVal Value As Integer)
            Setter("MembershipTargetAggregate", Value)
        End Set
    End Property

    ''' <summary>
    ''' Note
    ''' </summary>
    Public Overridable Property Note() As String Implements IUserDefinedMembershipMemberHistory.Note
        Get
            ' Note is stored as a plain string with no length limit applied here.
            Return Getter("Note")
        End Get
        Set(ByVal Value As String)
            Setter("Note", Value)
        End Set
    End Property

    ''' <summary>
    ''' AddedBy, AddedOn, ChangedBy and ChangedOn are settable audit values. This class does not
    ''' fill them itself.
    ''' </summary>
    Public Overridable Property AddedBy() As String Implements IUserDefinedMembershipMemberHistory.AddedBy
        Get
            Return Getter("AddedBy")
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedMembershipMemberHistory.AddedOn
        Get
            Return Getter("AddedOn")
        End Get
        Set(ByVal Value As System.DateTime)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedMembershipMemberHistory.ChangedBy
        Get
            Return Getter("ChangedBy")
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedMembershipMemberHistory.ChangedOn
        Get
            Return Getter("ChangedOn")
        End Get
        Set(ByVal Value As System.DateTime)
            Setter("ChangedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' ConcurrencyId
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMembershipMemberHistory.ConcurrencyId
        Get
            ' ConcurrencyId is exposed as read-write like the other values.
            Return Getter("ConcurrencyId")
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

    ''' <summary>
    ''' NewAnnualizedDues
    ''' </summary>
    Public Overridable Property NewAnnualizedDues() As Decimal Implements IUserDefinedMembershipMemberHistory.NewAnnualizedDues
        Get
            ' The new and cancelled annualized dues are Decimal values, each stored under its own
            ' key.
            Return Getter("NewAnnualizedDues")
        End Get
        Set(ByVal Value As Decimal)
            Setter("NewAnnualizedDues", Value)
        End Set
    End Property

    ''' <summary>
    ''' CancelledAnnualizedDues
    ''' </summary>
    Public Overridable Property CancelledAnnualizedDues() As Decimal Implements IUserDefinedMembershipMemberHistory.CancelledAnnualizedDues
        Get
            Return Getter("CancelledAnnualizedDues")
        End Get
        Set(ByVal Value As Decimal)
            ' Setter receives the value under the same key that the getter above reads.
            Setter("CancelledAnnualizedDues", Value)
        End Set
    End Property

End Class
End Namespace
