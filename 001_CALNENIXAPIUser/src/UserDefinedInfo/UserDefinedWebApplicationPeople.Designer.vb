Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedWebApplicationPeople
    Inherits BusinessObject
    Implements IUserDefinedWebApplicationPeople

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection)
        MyBase.New(Container, CType(Nothing, System.Data.DataRow))
    End Sub

    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region
#Region " Implements "

    ''' <summary>
    ''' Customer Id
    ''' </summary>
    Public Overridable Property CustomerId() As Long Implements IUserDefinedWebApplicationPeople.CustomerId
        Get
            Return CType(Getter("CustomerId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("CustomerId", Value)
        End Set
    End Property

    ''' <summary>
    ''' People Id
    ''' </summary>
    Public Overridable Property PeopleId() As Long Implements IUserDefinedWebApplicationPeople.PeopleId
        Get
            Return CType(Getter("PeopleId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("PeopleId", Value)
        End Set
    End Property

    ''' <summary>
    ''' Name
    ''' </summary>
    Public Overridable Property Name() As String Implements IUserDefinedWebApplicationPeople.Name
        Get
            Return CType(Getter("Name"), String)
        End Get
        Set(ByVal Value As String)
            Setter("Name", Value)
        End Set
    End Property

    ''' <summary>
    ''' Title
    ''' </summary>
    Public Overridable Property Title() As String Implements IUserDefinedWebApplicationPeople.Title
        Get
            Return CType(Getter("Title"), String)
        End Get
        Set(ByVal Value As String)
            Setter("Title", Value)
        End Set
    End Property

    ''' <summary>
    ''' Email
    ''' </summary>
    Public Overridable Property Email() As String Implements IUserDefinedWebApplicationPeople.Email
        Get
            Return CType(Getter("Email"), String)
        End Get
        Set(ByVal Value As String)
            Setter("Email", Value)
        End Set
    End Property

    ''' <summary>
    ''' Phone
    ''' </summary>
    Public Overridable Property Phone() As String Implements IUserDefinedWebApplicationPeople.Phone
        Get
            Return CType(Getter("Phone"), String)
        End Get
        Set(ByVal Value As String)
            Setter("Phone", Value)
        End Set
    End Property

    ''' <summary>
    ''' Roles Concat
    ''' </summary>
    Public Overridable Property RolesConcat() As String Implements IUserDefinedWebApplicationPeople.RolesConcat
        Get
            Return CType(Getter("RolesConcat"), String)
        End Get
        Set(ByVal Value As String)
            Setter("RolesConcat", Value)
        End Set
    End Property

    ''' <summary>
    ''' Services Flag
    ''' </summary>
    Public Overridable Property ServicesFlag() As Boolean Implements IUserDefinedWebApplicationPeople.ServicesFlag
        Get
            Return CType(Getter("ServicesFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("ServicesFlag", Value)
        End Set
    End Property

    ''' <summary>
    ''' Website Flag
    ''' </summary>
    Public Overridable Property WebsiteFlag() As Boolean Implements IUserDefinedWebApplicationPeople.WebsiteFlag
        Get
            Return CType(Getter("WebsiteFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("WebsiteFlag", Value)
        End Set
    End Property

    ''' <summary>
    ''' Survey Flag
    ''' </summary>
    Public Overridable Property SurveyFlag() As Boolean Implements IUserDefinedWebApplicationPeople.SurveyFlag
        Get
            Return CType(Getter("SurveyFlag"), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("SurveyFlag", Value)
        End Set
    End Property

    ''' <summary>
    ''' Added By
    ''' </summary>
    Public Overridable Property AddedBy() As String Implements IUserDefinedWebApplicationPeople.AddedBy
        Get
            Return CType(Getter("AddedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("AddedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' Added On
    ''' </summary>
    Public Overridable Property AddedOn() As DateTime Implements IUserDefinedWebApplicationPeople.AddedOn
        Get
            Return CType(Getter("AddedOn"), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Setter("AddedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Modified By
    ''' </summary>
    Public Overridable Property ChangedBy() As String Implements IUserDefinedWebApplicationPeople.ChangedBy
        Get
            Return CType(Getter("ChangedBy"), String)
        End Get
        Set(ByVal Value As String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    ''' <summary>
    ''' Modified On
    ''' </summary>
    Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedWebApplicationPeople.ChangedOn
        Get
            Return CType(Getter("ChangedOn"), DateTime)
        End Get
        Set(ByVal Value As DateTime)
            Setter("ChangedOn", Value)
        End Set
    End Property

    ''' <summary>
    ''' Concurrency Id
    ''' </summary>
    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedWebApplicationPeople.ConcurrencyId
        Get
            Return CType(Getter("ConcurrencyId"), Long)
        End Get
        Set(ByVal Value As Long)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

End Class
End Namespace
