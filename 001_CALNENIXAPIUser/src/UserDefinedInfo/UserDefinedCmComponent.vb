Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

#Region "UserDefinedCmComponent"
''' <summary>
''' Represents a Change component
''' </summary>
<Serializable> _
Public Class UserDefinedCmComponent
    Inherits BusinessObject
    Implements IUserDefinedCmComponent

#Region "Constructor"
    ''' <summary>
    ''' Creates a new instance of <see cref="UserDefinedCmComponent" />
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Creates a new instance of <see cref="UserDefinedCmComponent" />
    ''' </summary>
    ''' <param name="Container">A <see cref="IBusinessObjectCollection" /> container </param>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, Nothing)
    End Sub
    ''' <summary>
    ''' Creates a new instance of <see cref="UserDefinedCmComponent" />
    ''' </summary>
    ''' <param name="Container">A <see cref="IBusinessObjectCollection" /> container </param>
    ''' <param name="Row">An ADO.Net DataRow used to initialize the object when it is fetched from database</param>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub
    ''' <summary>
    ''' Creates a new instance of <see cref="UserDefinedCmComponent" />
    ''' </summary>
    ''' <param name="Schema">A <see cref="ISchema" /> object specifying the metadata of the <see cref="UserDefinedCmComponent" /></param>
    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub
    ''' <summary>
    ''' Create a new instance of <see cref="UserDefinedCmComponent" /> and initializes it with 
    ''' serialization data
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub
#End Region
    ''' <summary>
    ''' The unique identifier of the change request
    ''' </summary>
    Public Overridable Property ChangeId As Long Implements IUserDefinedCmComponent.ChangeId
        Get
            ' If Getter returns Nothing, CLng yields 0. An unset id therefore reads as 0 instead
            ' of raising an error.
            Return CLng(Getter("ChangeId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ChangeId", Value)
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the unique id for the Component
    ''' </summary>
    Public Overridable Property ComponentId As Long Implements IUserDefinedCmComponent.ComponentId
        Get
            Return CLng(Getter("ComponentId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ComponentId", Value)
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the Component Type. Business Object Method References Replace Module Components, Statement Components, Report Components...
    ''' </summary>
    Public Overridable Property ComponentType As ICode Implements IUserDefinedCmComponent.ComponentType
        Get
            Return CType(Getter("ComponentType"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("ComponentType", Value)
        End Set
    End Property

    ''' <summary>
    ''' String view of ComponentType. Reading gives the code's Code text. Writing looks the text up
    ''' through the current code's List and stores the resulting code object.
    ''' </summary>
    Public Overridable Property ComponentTypeString As String Implements IUserDefinedCmComponent.ComponentTypeString
        Get
            Dim oCode As ICode = CType(Getter("ComponentType"), ICode)
            ' An unset code reads as an empty string rather than Nothing, so callers can compare
            ' the text without a null check.
            If oCode Is Nothing Then Return String.Empty
            Return oCode.Code
        End Get
        Set(value As String)
            ' This reaches List through the current ComponentType, so ComponentType must already
            ' hold a code before this setter is used. The whole code object is replaced, not only
            ' its text.
            Me.ComponentType = Me.ComponentType.List(value).ToCodeObject()
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the Component Name of the Component Record (Module Description, Statement Description, Business Object Statement, Bo Method Statement Name  Referenced.
    ''' </summary>
    Public Overridable Property ComponentName As String Implements IUserDefinedCmComponent.ComponentName
        Get
            Return CStr(Getter("ComponentName"))
        End Get
        Set(ByVal Value As String)
            Setter("ComponentName", Value)
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the Component Changeed from Statement, Record , Pocedure...
    ''' </summary>
    Public Overridable Property Change As String Implements IUserDefinedCmComponent.Change
        Get
            Return CStr(Getter("Change"))
        End Get
        Set(ByVal Value As String)
            Setter("Change", Value)
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the Change Type of the Component Record Created On, Updated On...
    ''' </summary>
    Public Overridable Property ChangeType As ICode Implements IUserDefinedCmComponent.ChangeType
        Get
            Return CType(Getter("ChangeType"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("ChangeType", Value)
        End Set
    End Property

    ''' <summary>
    ''' Same string view as ComponentTypeString, applied to ChangeType.
    ''' </summary>
    Public Overridable Property ChangeTypeString As String Implements IUserDefinedCmComponent.ChangeTypeString
        Get
            Dim oCode As ICode = CType(Getter("ChangeType"), ICode)
            If oCode Is Nothing Then Return String.Empty
            Return oCode.Code
        End Get
        Set(value As String)
            ' This looks the value up through the current ChangeType, so ChangeType must already
            ' hold a code.
            Me.ChangeType = Me.ChangeType.List(value).ToCodeObject()
        End Set
    End Property
    ''' <summary>
    ''' The name of the User who Added
    ''' </summary>
    Public Overridable Property AddedBy As String Implements IUserDefinedCmComponent.AddedBy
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
    Public Overridable Property AddedOn As Date Implements IUserDefinedCmComponent.AddedOn
        Get
            ' If Getter returns Nothing, CDate yields Date.MinValue. An unset date cannot be told
            ' apart from that value here.
            Return CDate(Getter("AddedOn"))
        End Get
        Set(ByVal Value As Date)
            Setter("AddedOn", Value)
        End Set
    End Property
    ''' <summary>
    ''' The user who modified
    ''' </summary>
    Public Overridable Property ChangedBy As String Implements IUserDefinedCmComponent.ChangedBy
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
    Public Overridable Property ChangedOn As Date Implements IUserDefinedCmComponent.ChangedOn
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
    Public Overridable Property ConcurrencyId As Long Implements IUserDefinedCmComponent.ConcurrencyId
        Get
            Return CLng(Getter("ConcurrencyId"))
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property
    ''' <summary>
    ''' The system that the component exists, if blank would be CMPS
    ''' </summary>
    Public Overridable Property ComponentSystem As ICode Implements IUserDefinedCmComponent.ComponentSystem
        Get
            Return CType(Getter("ComponentSystem"), ICode)
        End Get
        Set(ByVal Value As ICode)
            Setter("ComponentSystem", Value)
        End Set
    End Property

    ''' <summary>
    ''' Same string view as ComponentTypeString, applied to ComponentSystem.
    ''' </summary>
    Public Overridable Property ComponentSystemString As String Implements IUserDefinedCmComponent.ComponentSystemString
        Get
            Dim oCode As ICode = CType(Getter("ComponentSystem"), ICode)
            If oCode Is Nothing Then Return String.Empty
            Return oCode.Code
        End Get
        Set(value As String)
            ' This looks the value up through the current ComponentSystem, so ComponentSystem must
            ' already hold a code.
            Me.ComponentSystem = Me.ComponentSystem.List(value).ToCodeObject()
        End Set
    End Property
    ''' <summary>
    ''' Identifies whether or not the component has been applied to Production 
    ''' </summary>
    Public Overridable Property ProdFlag As Boolean Implements IUserDefinedCmComponent.ProdFlag
        Get
            ' If Getter returns Nothing, CBool yields False. An unset flag reads the same as "not
            ' applied"; this holds for TestFlag, DevFlag and ActiveFlag too.
            Return CBool(Getter("ProdFlag"))
        End Get
        Set(ByVal Value As Boolean)
            Setter("ProdFlag", Value)
        End Set
    End Property
    ''' <summary>
    ''' Identifies whether or not the component has been applied to Test 
    ''' </summary>
    Public Overridable Property TestFlag As Boolean Implements IUserDefinedCmComponent.TestFlag
        Get
            Return CBool(Getter("TestFlag"))
        End Get
        Set(ByVal Value As Boolean)
            Setter("TestFlag", Value)
        End Set
    End Property
    ''' <summary>
    ''' Identifies whether or not the component has been applied to Development 
    ''' </summary>
    Public Overridable Property DevFlag As Boolean Implements IUserDefinedCmComponent.DevFlag
        Get
            Return CBool(Getter("DevFlag"))
        End Get
        Set(ByVal Value As Boolean)
            Setter("DevFlag", Value)
        End Set
    End Property
    ''' <summary>
    ''' Identifies whether or not the component is active 
    ''' </summary>
    Public Overridable Property ActiveFlag As Boolean Implements IUserDefinedCmComponent.ActiveFlag
        Get
            Return CBool(Getter("ActiveFlag"))
        End Get
        Set(ByVal Value As Boolean)
            Setter("ActiveFlag", Value)
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the Related Component, such as, Column (Record) Used by Columns, Generator Rules
    ''' </summary>
    Public Overridable Property RelatedObjectName As String Implements IUserDefinedCmComponent.RelatedObjectName
        Get
            Return CStr(Getter("RelatedObjectName"))
        End Get
        Set(ByVal Value As String)
            Setter("RelatedObjectName", Value)
        End Set
    End Property
End Class
#End Region

End Namespace
