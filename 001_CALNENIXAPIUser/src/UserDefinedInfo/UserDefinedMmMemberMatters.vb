' Represents one member matter record as typed properties over the generic BusinessObject value
' store. Every stored property reads through Getter and writes through Setter, using a string key
' equal to the property's own name, and casts the returned Object with DirectCast. Each ICode
' property has a String companion that returns the code text, or an empty string when the code is
' Nothing. That companion's setter looks the text up through the current code object's List and
' ToCodeObject. Two read-only Bindable properties return child collections from the same Getter
' store, and the constructors only choose what the base class starts from: nothing, a container
' with or without a DataRow, a schema, or serialized data.
Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace UserDefinedInfo


    ''' <summary>
    ''' Declares no fields of its own; every value sits behind the base class's Getter and Setter.
    ''' </summary>
    <Serializable()> _
    Public Class UserDefinedMmMemberMatters
        Inherits BusinessObject
        Implements IUserDefinedMmMemberMatters

#Region "Constructors"

        ''' <summary>
        ''' Leaves all setup to the base parameterless constructor, which VB calls implicitly.
        ''' </summary>
        Public Sub New()
            ' do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' Passes Nothing as the row, so the object is tied to Container without an existing
            ' DataRow.
            MyBase.New(Container, Nothing)
        End Sub

        ''' <summary>
        ''' Same as the one-argument form, but with an existing DataRow supplied in place of
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Builds the object from a schema alone, with no container or row.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization constructor that hands info and context to the base class; a field
        ''' declared in this class would not be read back unless it were restored here.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

#Region "Properties"

        '##%%TASKGENERATOR IMPLEMENTOR file="Implementations/UserDefinedInfo/UserDefinedMmMemberMatters.vb" task="UserDefinedMmMemberMatters_ImplementBaseProperties" language="vb"
        Public Overridable Property MasterCustomerId() As String Implements IUserDefinedMmMemberMatters.MasterCustomerId
            Get
                ' DirectCast of Nothing to String yields Nothing, so if Getter returns Nothing
                ' this property reads back as Nothing rather than String.Empty.
                Return DirectCast(Getter("MasterCustomerId"), String)
            End Get
            Set(ByVal Value As String)
                ' The key must equal the property name exactly; a renamed property would still
                ' read and write under the old key string.
                Setter("MasterCustomerId", Value)
            End Set
        End Property

        Public Overridable Property SubcustomerId() As Integer Implements IUserDefinedMmMemberMatters.SubcustomerId
            Get
                ' DirectCast only unboxes, so the stored value must be a boxed Integer; a boxed
                ' Long or Short here raises InvalidCastException.
                Return DirectCast(Getter("SubcustomerId"), Integer)
            End Get
            Set(ByVal Value As Integer)
                Setter("SubcustomerId", Value)
            End Set
        End Property

        Public Overridable Property MatterId() As Long Implements IUserDefinedMmMemberMatters.MatterId
            Get
                ' MatterId unboxes as Long, unlike SubcustomerId's Integer, so each stored value's
                ' type must match its property's type exactly.
                Return DirectCast(Getter("MatterId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("MatterId", Value)
            End Set
        End Property

        Public Overridable Property CaseName() As String Implements IUserDefinedMmMemberMatters.CaseName
            Get
                Return DirectCast(Getter("CaseName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("CaseName", Value)
            End Set
        End Property

        Public Overridable Property StaffLogin() As String Implements IUserDefinedMmMemberMatters.StaffLogin
            Get
                Return DirectCast(Getter("StaffLogin"), String)
            End Get
            Set(ByVal Value As String)
                Setter("StaffLogin", Value)
            End Set
        End Property

        Public Overridable Property StaffDept() As ICode Implements IUserDefinedMmMemberMatters.StaffDept
            Get
                Return DirectCast(Getter("StaffDept"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("StaffDept", Value)
            End Set
        End Property

        Public Overridable Property StaffDeptString() As String Implements IUserDefinedMmMemberMatters.StaffDeptString
            Get
                Dim RetVal As ICode = StaffDept
                ' Returns the code text of StaffDept, or String.Empty when no code is set, so
                ' callers of this form never receive Nothing.
                If RetVal Is Nothing Then Return String.Empty Else Return RetVal.Code
            End Get
            Set(ByVal Value As String)
                ' The lookup starts from the current StaffDept object and its List, so StaffDept
                ' must already hold a code object before this setter is used; the resulting code
                ' object is then stored through the StaffDept setter.
                StaffDept = StaffDept.List(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property StaffSubscriptionDept() As ICode Implements IUserDefinedMmMemberMatters.StaffSubscriptionDept
            Get
                Return DirectCast(Getter("StaffSubscriptionDept"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("StaffSubscriptionDept", Value)
            End Set
        End Property

        Public Overridable Property StaffSubscriptionDeptString() As String Implements IUserDefinedMmMemberMatters.StaffSubscriptionDeptString
            Get
                Dim RetVal As ICode = StaffSubscriptionDept
                If RetVal Is Nothing Then Return String.Empty Else Return RetVal.Code
            End Get
            Set(ByVal Value As String)
                ' This uses the same lookup pattern as StaffDeptString, so StaffSubscriptionDept
                ' must be non-Nothing first.
                StaffSubscriptionDept = StaffSubscriptionDept.List(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property StaffOffice() As ICode Implements IUserDefinedMmMemberMatters.StaffOffice
            Get
                Return DirectCast(Getter("StaffOffice"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("StaffOffice", Value)
            End Set
        End Property

        Public Overridable Property StaffOfficeString() As String Implements IUserDefinedMmMemberMatters.StaffOfficeString
            Get
                Dim RetVal As ICode = StaffOffice
                If RetVal Is Nothing Then Return String.Empty Else Return RetVal.Code
            End Get
            Set(ByVal Value As String)
                ' StaffOffice text is resolved through StaffOffice's own List, so each of the
                ' three Staff code properties needs its current value set before its String setter
                ' is used.
                StaffOffice = StaffOffice.List(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property ServiceCode() As String Implements IUserDefinedMmMemberMatters.ServiceCode
            Get
                Return DirectCast(Getter("ServiceCode"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ServiceCode", Value)
            End Set
        End Property

        Public Overridable Property MemberContact() As String Implements IUserDefinedMmMemberMatters.MemberContact
            Get
                Return DirectCast(Getter("MemberContact"), String)
            End Get
            Set(ByVal Value As String)
                Setter("MemberContact", Value)
            End Set
        End Property

        Public Overridable Property OpposingCounsel() As String Implements IUserDefinedMmMemberMatters.OpposingCounsel
            Get
                Return DirectCast(Getter("OpposingCounsel"), String)
            End Get
            Set(ByVal Value As String)
                Setter("OpposingCounsel", Value)
            End Set
        End Property

        Public Overridable Property LaborUnion() As String Implements IUserDefinedMmMemberMatters.LaborUnion
            Get
                Return DirectCast(Getter("LaborUnion"), String)
            End Get
            Set(ByVal Value As String)
                Setter("LaborUnion", Value)
            End Set
        End Property

        Public Overridable Property State() As ICode Implements IUserDefinedMmMemberMatters.State
            Get
                Return DirectCast(Getter("State"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("State", Value)
            End Set
        End Property

        Public Overridable Property StateString() As String Implements IUserDefinedMmMemberMatters.StateString
            Get
                Dim RetVal As ICode = State
                If RetVal Is Nothing Then Return String.Empty Else Return RetVal.Code
            End Get
            Set(ByVal Value As String)
                State = State.List(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property DateOpened() As DateTime Implements IUserDefinedMmMemberMatters.DateOpened
            Get
                ' DateTime is a value type, so the stored value must be a boxed DateTime;
                ' DirectCast does not parse a string into a date.
                Return DirectCast(Getter("DateOpened"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("DateOpened", Value)
            End Set
        End Property

        Public Overridable Property DateClosed() As DateTime Implements IUserDefinedMmMemberMatters.DateClosed
            Get
                Return DirectCast(Getter("DateClosed"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("DateClosed", Value)
            End Set
        End Property

        Public Overridable Property DocumentLibrary() As ICode Implements IUserDefinedMmMemberMatters.DocumentLibrary
            Get
                Return DirectCast(Getter("DocumentLibrary"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("DocumentLibrary", Value)
            End Set
        End Property

        Public Overridable Property DocumentLibraryString() As String Implements IUserDefinedMmMemberMatters.DocumentLibraryString
            Get
                Dim RetVal As ICode = DocumentLibrary
                If RetVal Is Nothing Then Return String.Empty Else Return RetVal.Code
            End Get
            Set(ByVal Value As String)
                DocumentLibrary = DocumentLibrary.List(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property HardCopyExists() As Boolean Implements IUserDefinedMmMemberMatters.HardCopyExists
            Get
                ' The stored value must be a boxed Boolean; any other type, such as an integer
                ' flag, raises InvalidCastException.
                Return DirectCast(Getter("HardCopyExists"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("HardCopyExists", Value)
            End Set
        End Property

        Public Overridable Property AddedBy() As String Implements IUserDefinedMmMemberMatters.AddedBy
            Get
                Return DirectCast(Getter("AddedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("AddedBy", Value)
            End Set
        End Property

        Public Overridable Property AddedOn() As DateTime Implements IUserDefinedMmMemberMatters.AddedOn
            Get
                Return DirectCast(Getter("AddedOn"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                ' AddedOn is a plain stored value here; unlike the notification collection's
                ' CreateNew, nothing in this class stamps it.
                Setter("AddedOn", Value)
            End Set
        End Property

        Public Overridable Property ChangedBy() As String Implements IUserDefinedMmMemberMatters.ChangedBy
            Get
                Return DirectCast(Getter("ChangedBy"), String)
            End Get
            Set(ByVal Value As String)
                Setter("ChangedBy", Value)
            End Set
        End Property

        Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedMmMemberMatters.ChangedOn
            Get
                Return DirectCast(Getter("ChangedOn"), DateTime)
            End Get
            Set(ByVal Value As DateTime)
                Setter("ChangedOn", Value)
            End Set
        End Property

        Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedMmMemberMatters.ConcurrencyId
            Get
                Return DirectCast(Getter("ConcurrencyId"), Long)
            End Get
            Set(ByVal Value As Long)
                Setter("ConcurrencyId", Value)
            End Set
        End Property

        Public Overridable Property CustomerLabelName() As String Implements IUserDefinedMmMemberMatters.CustomerLabelName
            Get
                Return DirectCast(Getter("CustomerLabelName"), String)
            End Get
            Set(ByVal Value As String)
                Setter("CustomerLabelName", Value)
            End Set
        End Property

        Public Overridable Property Status() As ICode Implements IUserDefinedMmMemberMatters.Status
            Get
                Return DirectCast(Getter("Status"), ICode)
            End Get
            Set(ByVal Value As ICode)
                Setter("Status", Value)
            End Set
        End Property

        Public Overridable Property StatusString() As String Implements IUserDefinedMmMemberMatters.StatusString
            Get
                Dim RetVal As ICode = Status
                If RetVal Is Nothing Then Return String.Empty Else Return RetVal.Code
            End Get
            Set(ByVal Value As String)
                ' Status follows the same text-to-code pattern through Status.List, so this setter
                ' needs Status to be non-Nothing.
                Status = Status.List(Value).ToCodeObject
            End Set
        End Property

        Public Overridable Property LitigationHold() As Boolean Implements IUserDefinedMmMemberMatters.LitigationHold
            Get
                Return DirectCast(Getter("LitigationHold"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Setter("LitigationHold", Value)
            End Set
        End Property

        ''' <summary>
        ''' This property is read-only and has no Implements clause, so it cannot be reached through
        ''' IUserDefinedMmMemberMatters, and Bindable(True) marks it for data binding. Because the
        ''' collection comes from Getter and there is no setter, callers change its contents rather
        ''' than replace it.
        ''' </summary>
        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedMmMatterCaseTypees() As IUserDefinedMmMatterCaseTypees
            Get
                Return DirectCast(Getter("UserDefinedMmMatterCaseTypees"), IUserDefinedMmMatterCaseTypees)
            End Get
        End Property


        <Bindable(True)> _
        Public Overridable ReadOnly Property UserDefinedObnoraViewMembermatterretentions() As IUserDefinedObnoraViewMembermatterretentions
            Get
                ' Follows the same read-only pattern as UserDefinedMmMatterCaseTypees, with the
                ' Getter key being the full property name.
                Return DirectCast(Getter("UserDefinedObnoraViewMembermatterretentions"), IUserDefinedObnoraViewMembermatterretentions)
            End Get
        End Property
#End Region

    End Class
End Namespace
