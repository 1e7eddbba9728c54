Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

#Region "UserDefinedCmStakeholder"
''' <summary>
''' Represents a Change Stakeholder
''' </summary>
<Serializable()> _
Public Class UserDefinedCmStakeholder
    Inherits BusinessObject
    Implements IUserDefinedCmStakeholder


#Region "Constructor"
    ''' <summary>
    ''' Creates a new instance of <see cref="UserDefinedCmStakeholder" />
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Creates a new instance of <see cref="UserDefinedCmStakeholder" />
    ''' </summary>
    ''' <param name="Container">A <see cref="IBusinessObjectCollection" /> container </param>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub
    ''' <summary>
    ''' Creates a new instance of <see cref="UserDefinedCmStakeholder" />
    ''' </summary>
    ''' <param name="Container">A <see cref="IBusinessObjectCollection" /> container </param>
    ''' <param name="Row">An ADO.Net DataRow used to initialize the object when it is fetched from database</param>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub
    ''' <summary>
    ''' Creates a new instance of <see cref="UserDefinedCmStakeholder" />
    ''' </summary>
    ''' <param name="Schema">A <see cref="ISchema" /> object specifying the metadata of the <see cref="UserDefinedCmStakeholder" /></param>
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub
    ''' <summary>
    ''' Create a new instance of <see cref="UserDefinedCmStakeholder" /> and initializes it with 
    ''' serialization data
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' The unique identifier of the change request
    ''' </summary>
    Public Overridable Property ChangeId As Long Implements IUserDefinedCmStakeholder.ChangeId
        Get
            ' If Getter returns Nothing, CLng yields 0. In the collection schema ChangeId is the
            ' first key column, with a range of 0 to 999,999,999,999.
            Return CLng(Getter("ChangeId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ChangeId", Value)
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets a Stakeholder
    ''' </summary>
    Public Overridable Property Stakeholder As String Implements IUserDefinedCmStakeholder.Stakeholder
        Get
            ' Second key column, together with ChangeId. The collection schema limits it to 20
            ' characters.
            Return CStr(Getter("Stakeholder"))
        End Get
        Set(ByVal Value As String)
            Setter("Stakeholder", Value)
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the Stakeholder Type
    ''' </summary>
    Public Overridable Property StakeholderType As ICode Implements IUserDefinedCmStakeholder.StakeholderType
        Get
            Return CType(Getter("StakeholderType"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("StakeholderType", Value)
        End Set
    End Property

    ''' <summary>
    ''' String view of StakeholderType. Reading gives the code's Code text. Writing looks the text
    ''' up through the current code's List.
    ''' </summary>
    Public Overridable Property StakeholderTypeString As String Implements IUserDefinedCmStakeholder.StakeholderTypeString
        Get
            Dim oCode As ICode = CType(Getter("StakeholderType"), ICode)
            ' An unset type reads as an empty string rather than Nothing.
            If oCode Is Nothing Then Return String.Empty
            Return oCode.Code
        End Get
        Set(value As String)
            ' This reaches List through the current StakeholderType, so StakeholderType must
            ' already hold a code before this setter is used.
            Me.StakeholderType = Me.StakeholderType.List(value).ToCodeObject()
        End Set
    End Property
    ''' <summary>
    ''' Gets or Sets User Notes
    ''' </summary>
    Public Overridable Property Notes As String Implements IUserDefinedCmStakeholder.Notes
        Get
            ' The collection schema limits NOTES to 255 characters and does not require a value.
            Return CStr(Getter("Notes"))
        End Get
        Set(ByVal Value As String)
            Setter("Notes", Value)
        End Set
    End Property
    ''' <summary>
    ''' The name of the User who Added
    ''' </summary>
    Public Overridable Property AddedBy As String Implements IUserDefinedCmStakeholder.AddedBy
        Get
            Return CStr(Getter("AddedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property
    ''' <summary>
    ''' Added on date
    ''' </summary>
    Public Overridable Property AddedOn As Date Implements IUserDefinedCmStakeholder.AddedOn
        Get
            Return CDate(Getter("AddedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property
    ''' <summary>
    ''' The user who modified
    ''' </summary>
    Public Overridable Property ChangedBy As String Implements IUserDefinedCmStakeholder.ChangedBy
        Get
            Return CStr(Getter("ChangedBy"))
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property
    ''' <summary>
    ''' Modified on date
    ''' </summary>
    Public Overridable Property ChangedOn As Date Implements IUserDefinedCmStakeholder.ChangedOn
        Get
            Return CDate(Getter("ChangedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("ChangedOn", Value)
        End Set
    End Property
    ''' <summary>
    ''' The control number for concurrency checking
    ''' </summary>
    Public Overridable Property ConcurrencyId As Long Implements IUserDefinedCmStakeholder.ConcurrencyId
        Get
            Return CLng(Getter("ConcurrencyId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property
End Class
#End Region
End Namespace
