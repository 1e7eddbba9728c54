' Holds one membership dues history record as a serializable business object: a rate code, a start
' and end date, minimum and maximum amounts, a discount percent, audit fields and a concurrency
' id. Every property reads and writes through the base class Getter and Setter under a fixed field
' name, so the values live in BusinessObject and not in this class. The constructors only forward
' to the matching base constructors. RateCodeString gives a text view over the same "RateCode"
' field that RateCode exposes as a code object.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated

Namespace UserDefinedInfo
    <Serializable()> _
    Public Class UserDefinedMembershipDuesHistory
        Inherits BusinessObject
        Implements IUserDefinedMembershipDuesHistory

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passes Nothing as the row, so the base builds the record with a container but no
            ' existing DataRow.
            MyBase.New(Container, Nothing)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization calls this signature and hands the stored data to the base constructor.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' RateCode and RateCodeString share the "RateCode" key, so a write through either one
        ''' shows up in both.
        ''' </summary>
        Public Overridable Property RateCode() As API.Core.ICode Implements IUserDefinedMembershipDuesHistory.RateCode
            Get
                ' A stored Nothing comes back as Nothing. A stored value that is not an ICode
                ' makes CType throw InvalidCastException.
                Return CType(Me.Getter("RateCode"), API.Core.ICode)
            End Get
            Set(ByVal Value As API.Core.ICode)
                Me.Setter("RateCode", Value)
            End Set
        End Property

        Public Overridable Property RateCodeString() As String Implements IUserDefinedMembershipDuesHistory.RateCodeString
            Get
                Dim code As ICode
                code = CType(Me.Getter("RateCode"), API.Core.ICode)
                ' Callers get an empty string instead of Nothing when no code is set.
                If code Is Nothing Then Return String.Empty
                Return code.Code
            End Get
            Set(ByVal Value As String)
                ' The text is looked up in the list of the code already assigned, so RateCode must
                ' be set first. If it is Nothing, the call to List throws NullReferenceException.
                ' The result of ToCodeObject is stored through the RateCode setter.
                Me.RateCode = Me.RateCode.List(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property StartDate() As Date Implements IUserDefinedMembershipDuesHistory.StartDate
            Get
                ' If Getter returns Nothing, CType to a value type gives that type's default. For
                ' this Date that is #1/1/0001#, and the Decimal and Long properties below give 0.
                Return CType(Me.Getter("StartDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("StartDate", Value)
            End Set
        End Property

        Public Overridable Property EndDate() As Date Implements IUserDefinedMembershipDuesHistory.EndDate
            Get
                Return CType(Me.Getter("EndDate"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("EndDate", Value)
            End Set
        End Property

        ''' <summary>
        ''' Nothing here checks that MinAmount is not above MaxAmount, or that StartDate comes
        ''' before EndDate. Any values are passed straight to Setter.
        ''' </summary>
        Public Overridable Property MinAmount() As Decimal Implements IUserDefinedMembershipDuesHistory.MinAmount
            Get
                Return CType(Me.Getter("MinAmount"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Setter("MinAmount", Value)
            End Set
        End Property

        Public Overridable Property MaxAmount() As Decimal Implements IUserDefinedMembershipDuesHistory.MaxAmount
            Get
                Return CType(Me.Getter("MaxAmount"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Setter("MaxAmount", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedMembershipDuesHistory.AddedBy
            Get
                Return CType(Me.Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As Date Implements IUserDefinedMembershipDuesHistory.AddedOn
            Get
                Return CType(Me.Getter("AddedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedMembershipDuesHistory.ChangedBy
            Get
                Return CType(Me.Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Me.Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As Date Implements IUserDefinedMembershipDuesHistory.ChangedOn
            Get
                Return CType(Me.Getter("ChangedOn"), Date)
            End Get
            Set(ByVal Value As Date)
                Me.Setter("ChangedOn", Value)
            End Set
        End Property

        ''' <summary>
        ''' The value is stored like any other field. This class does not compare or change it.
        ''' </summary>
        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMembershipDuesHistory.ConcurrencyId
            Get
                Return CType(Me.Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Me.Setter("ConcurrencyId", Value)
            End Set
        End Property

        ''' <summary>
        ''' The value is stored exactly as given, with no range check or scaling in this class.
        ''' </summary>
        Public Overridable Property DiscountPercent() As Decimal Implements IUserDefinedMembershipDuesHistory.DiscountPercent
            Get
                Return CType(Me.Getter("DiscountPercent"), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me.Setter("DiscountPercent", Value)
            End Set
        End Property
#End Region

    End Class
    ' End of UserDefinedMembershipDuesHistory class

End Namespace
'End of namespace CALNENIX.API.User.UserDefinedInfo
