Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

''' --------------------------------------------------------------------------------
''' Class	 : UserDefinedInformzMailingSocialPost
''' 
''' --------------------------------------------------------------------------------
<Serializable()> _
Public Class UserDefinedInformzMailingSocialPost
	Inherits BusinessObject
	Implements IUserDefinedInformzMailingSocialPost

#Region "Constructors"

    ''' <summary>
    ''' Creates a new business instance.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates a new business instance.
    ''' </summary>
    ''' <param name="Container">The parent business object list that will contain this object.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal Container As IBusinessObjectCollection)
        ' No data row is passed; the three-argument form supplies one to load field data from.
        MyBase.New(Container, Nothing)
    End Sub

    ''' <summary>
    ''' Creates a new business instance.
    ''' </summary>
    ''' <param name="Container">The parent business object list that will contain this object.</param>
    ''' <param name="Row">The active data row used to load field data.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Creates a new business instance
    ''' </summary>
    ''' <remarks>This constructor is useful when creating schema objects.</remarks>
    Public Sub New(ByVal Schema As ISchema)
        ' Builds an instance from a schema without a container.
        MyBase.new(Schema)
    End Sub

#End Region

#Region "Serialization"

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' Deserialization constructor; the stored state goes to the base object unchanged.
        MyBase.new(info, context)
    End Sub

#End Region

#Region "Persistent Properties"

    'In order to have properties appear in the designer properties window
    '   the following sub's should not be private in subclasses.

    Public Overridable Property MailingInstanceId() As System.Int32 Implements IUserDefinedInformzMailingSocialPost.MailingInstanceId
        Get
            ' The string passed to Getter and Setter must match the Name given in the collection's
            ' schema; renaming only one side breaks the link. If Getter yields Nothing, CInt
            ' returns 0.
            Return CInt(Getter("MailingInstanceId"))
        End Get
        Set(ByVal Value As System.Int32)
            Setter("MailingInstanceId", Value)
        End Set
    End Property

    Public Overridable Property SocialSiteName() As System.String Implements IUserDefinedInformzMailingSocialPost.SocialSiteName
        Get
            ' CStr passes Nothing through as Nothing rather than an empty string.
            Return CStr(Getter("SocialSiteName"))
        End Get
        Set(ByVal Value As System.String)
            Setter("SocialSiteName", Value)
        End Set
    End Property

    Public Overridable Property SocialAccountName() As System.String Implements IUserDefinedInformzMailingSocialPost.SocialAccountName
        Get
            Return CStr(Getter("SocialAccountName"))
        End Get
        Set(ByVal Value As System.String)
            Setter("SocialAccountName", Value)
        End Set
    End Property

    Public Overridable Property NumberOfClicks() As System.Int32 Implements IUserDefinedInformzMailingSocialPost.NumberOfClicks
        Get
            Return CInt(Getter("NumberOfClicks"))
        End Get
        Set(ByVal Value As System.Int32)
            Setter("NumberOfClicks", Value)
        End Set
    End Property

    Public Overridable Property AddedBy() As System.String Implements IUserDefinedInformzMailingSocialPost.AddedBy
        Get
            Return CStr(Getter("AddedBy"))
        End Get
        Set(ByVal Value As System.String)
            Setter("AddedBy", Value)
        End Set
    End Property

    Public Overridable Property AddedOn() As System.DateTime Implements IUserDefinedInformzMailingSocialPost.AddedOn
        Get
            ' If Getter yields Nothing, CDate returns DateTime.MinValue.
            Return CDate(Getter("AddedOn"))
        End Get
        Set(ByVal Value As System.DateTime)
            Setter("AddedOn", Value)
        End Set
    End Property

    Public Overridable Property ChangedBy() As System.String Implements IUserDefinedInformzMailingSocialPost.ChangedBy
        Get
            Return CStr(Getter("ChangedBy"))
        End Get
        Set(ByVal Value As System.String)
            Setter("ChangedBy", Value)
        End Set
    End Property

    Public Overridable Property ChangedOn() As System.DateTime Implements IUserDefinedInformzMailingSocialPost.ChangedOn
        Get
            ' ChangedOn is optional in the schema, so an unset value reads as whatever CDate makes
            ' of Getter's result.
            Return CDate(Getter("ChangedOn"))
        End Get
        Set(ByVal Value As System.DateTime)
            Setter("ChangedOn", Value)
        End Set
    End Property

    Public Overridable Property ConcurrencyId() As System.Int64 Implements IUserDefinedInformzMailingSocialPost.ConcurrencyId
        Get
            ' CLng keeps the full Int64 range that ConcurrencyId allows.
            Return CLng(Getter("ConcurrencyId"))
        End Get
        Set(ByVal Value As System.Int64)
            Setter("ConcurrencyId", Value)
        End Set
    End Property

#End Region

#Region "Enumerated Properties"

#End Region

End Class

End Namespace
