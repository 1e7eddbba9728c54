' Exposes one contact row as typed properties, each of which reads and writes a named field
' through the inherited Getter and Setter instead of keeping its own backing field. The names
' passed there are the Name values that UserDefinedWebApplicationContacts.InitializeSchema
' declares. A rename must therefore be made in both places, or the lookup no longer matches. The
' conversion function in each getter decides what an unset or unexpected stored value reads back
' as.
Namespace UserDefinedInfo
  <Serializable()>
  Public Class UserDefinedWebApplicationContact
    Inherits Core.BusinessObject
    Implements IUserDefinedWebApplicationContact

#Region " Construction "

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Same as the next constructor except that the base receives Nothing as the row argument.
    ''' </summary>
    Public Sub New(Container As Core.IBusinessObjectCollection)
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(Container As Core.IBusinessObjectCollection, Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Has the standard serialization-constructor signature, so the Serializable object's state can
    ''' be rebuilt through the base class when it is deserialized.
    ''' </summary>
    Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " Properties "

    Public Overridable Property CustomerId As Long Implements IUserDefinedWebApplicationContact.CustomerId
      Get
        ' CLng turns Nothing into 0 but raises InvalidCastException for a value it cannot convert,
        ' such as DBNull.
        Return CLng(Getter("CustomerId"))
      End Get
      Set(Value As Long)
        Setter("CustomerId", Value)
      End Set
    End Property

    Public Overridable Property ContactType As String Implements IUserDefinedWebApplicationContact.ContactType
      Get
        ' CStr passes Nothing through unchanged, so an unset string field can read back as Nothing
        ' rather than an empty string; the other string properties behave the same way.
        Return CStr(Getter("ContactType"))
      End Get
      Set(Value As String)
        Setter("ContactType", Value)
      End Set
    End Property

    Public Overridable Property Name As String Implements IUserDefinedWebApplicationContact.Name
      Get
        Return CStr(Getter("Name"))
      End Get
      Set(Value As String)
        Setter("Name", Value)
      End Set
    End Property

    Public Overridable Property Title As String Implements IUserDefinedWebApplicationContact.Title
      Get
        Return CStr(Getter("Title"))
      End Get
      Set(Value As String)
        Setter("Title", Value)
      End Set
    End Property

    Public Overridable Property Email As String Implements IUserDefinedWebApplicationContact.Email
      Get
        Return CStr(Getter("Email"))
      End Get
      Set(Value As String)
        Setter("Email", Value)
      End Set
    End Property

    Public Overridable Property Phone As String Implements IUserDefinedWebApplicationContact.Phone
      Get
        Return CStr(Getter("Phone"))
      End Get
      Set(Value As String)
        Setter("Phone", Value)
      End Set
    End Property

    Public Overridable Property ServicesFlag As Boolean Implements IUserDefinedWebApplicationContact.ServicesFlag
      Get
        ' CBool turns Nothing into False, which matches the False default the schema gives all
        ' three flags.
        Return CBool(Getter("ServicesFlag"))
      End Get
      Set(Value As Boolean)
        Setter("ServicesFlag", Value)
      End Set
    End Property

    Public Overridable Property WebsiteFlag As Boolean Implements IUserDefinedWebApplicationContact.WebsiteFlag
      Get
        Return CBool(Getter("WebsiteFlag"))
      End Get
      Set(Value As Boolean)
        Setter("WebsiteFlag", Value)
      End Set
    End Property

    Public Overridable Property SurveyFlag As Boolean Implements IUserDefinedWebApplicationContact.SurveyFlag
      Get
        Return CBool(Getter("SurveyFlag"))
      End Get
      Set(Value As Boolean)
        Setter("SurveyFlag", Value)
      End Set
    End Property

    Public Overridable Property AddedBy As String Implements IUserDefinedWebApplicationContact.AddedBy
      Get
        Return CStr(Getter("AddedBy"))
      End Get
      Set(Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

    Public Overridable Property AddedOn As Date Implements IUserDefinedWebApplicationContact.AddedOn
      Get
        ' CDate turns Nothing into Date.MinValue rather than failing, so an unset date reads back
        ' as that value; ChangedOn, which has no schema default, is the likeliest to show it.
        Return CDate(Getter("AddedOn"))
      End Get
      Set(Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

    Public Overridable Property ChangedBy As String Implements IUserDefinedWebApplicationContact.ChangedBy
      Get
        Return CStr(Getter("ChangedBy"))
      End Get
      Set(Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

    Public Overridable Property ChangedOn As Date Implements IUserDefinedWebApplicationContact.ChangedOn
      Get
        Return CDate(Getter("ChangedOn"))
      End Get
      Set(Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

    Public Overridable Property ConcurrencyId As Long Implements IUserDefinedWebApplicationContact.ConcurrencyId
      Get
        ' The schema makes this required, with a default of 0 and a range of 0 to 999999999999;
        ' nothing in the item class changes it on its own.
        Return CLng(Getter("ConcurrencyId"))
      End Get
      Set(Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property

#End Region

  End Class
End Namespace
