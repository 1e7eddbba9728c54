' Represents one web form request as a serializable business object whose typed properties all
' read and write through the base class's Getter and Setter, keyed by the property's own name. The
' five constructors forward their arguments unchanged to BusinessObject, covering an empty object,
' one owned by a collection, one bound to a DataRow of that collection, one built from a schema,
' and deserialization. Category holds an ICode object, and CategoryString reads and writes that
' same object as its code text. The file defines no schema.
Imports CALNENIX.API.Core
Imports CALNENIX.API.User.UserDefinedInfo

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedWebFormRequest
  Inherits BusinessObject
  Implements IUserDefinedWebFormRequest

#Region " Constructors "

  Public Sub New()

    MyBase.New()

  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection)

    MyBase.New(Container)

  End Sub

  ''' <summary>
  ''' Used when an item is built from an existing DataRow of its owning collection; both are handed
  ''' straight to BusinessObject.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)

    MyBase.New(Container, Row)

  End Sub

  Public Sub New(ByVal Schema As ISchema)

    MyBase.New(Schema)

  End Sub

#Region " Serialization "

  ''' <summary>
  ''' Deserialization constructor with the signature the .NET formatter looks for on a serializable
  ''' type; it only forwards info and context.
  ''' </summary>
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

    MyBase.New(info, context)

  End Sub

#End Region


#End Region

#Region " Business Methods "

  ''' <summary>
  ''' Every property below follows this pattern: the getter returns Getter with a key string and the
  ''' setter passes the same string to Setter, so the quoted key, not the property name, links a
  ''' value to its stored field.
  ''' </summary>
  Public Overridable Property RequestId() As Long Implements IUserDefinedWebFormRequest.RequestId
    Get
      Return Getter("RequestId")
    End Get
    Set(ByVal Value As Long)
      Setter("RequestId", Value)
    End Set
  End Property

  Public Overridable Property FirstName() As String Implements IUserDefinedWebFormRequest.FirstName
    Get
      Return Getter("FirstName")
    End Get
    Set(ByVal Value As String)
      Setter("FirstName", Value)
    End Set
  End Property

  Public Overridable Property LastName() As String Implements IUserDefinedWebFormRequest.LastName
    Get
      Return Getter("LastName")
    End Get
    Set(ByVal Value As String)
      Setter("LastName", Value)
    End Set
  End Property

  Public Overridable Property Organization() As String Implements IUserDefinedWebFormRequest.Organization
    Get
      Return Getter("Organization")
    End Get
    Set(ByVal Value As String)
      Setter("Organization", Value)
    End Set
  End Property

  Public Overridable Property MailingAddress() As String Implements IUserDefinedWebFormRequest.MailingAddress
    Get
      Return Getter("MailingAddress")
    End Get
    Set(ByVal Value As String)
      Setter("MailingAddress", Value)
    End Set
  End Property

  Public Overridable Property City() As String Implements IUserDefinedWebFormRequest.City
    Get
      Return Getter("City")
    End Get
    Set(ByVal Value As String)
      Setter("City", Value)
    End Set
  End Property

  Public Overridable Property State() As String Implements IUserDefinedWebFormRequest.State
    Get
      Return Getter("State")
    End Get
    Set(ByVal Value As String)
      Setter("State", Value)
    End Set
  End Property

  Public Overridable Property Zip() As String Implements IUserDefinedWebFormRequest.Zip
    Get
      Return Getter("Zip")
    End Get
    Set(ByVal Value As String)
      Setter("Zip", Value)
    End Set
  End Property

  Public Overridable Property Phone() As String Implements IUserDefinedWebFormRequest.Phone
    Get
      Return Getter("Phone")
    End Get
    Set(ByVal Value As String)
      Setter("Phone", Value)
    End Set
  End Property

  Public Overridable Property Email() As String Implements IUserDefinedWebFormRequest.Email
    Get
      Return Getter("Email")
    End Get
    Set(ByVal Value As String)
      Setter("Email", Value)
    End Set
  End Property

  Public Overridable Property Comments() As String Implements IUserDefinedWebFormRequest.Comments
    Get
      Return Getter("Comments")
    End Get
    Set(ByVal Value As String)
      Setter("Comments", Value)
    End Set
  End Property

  ''' <summary>
  ''' Stored under the "Category" key, which is also the key CategoryString reads, so both
  ''' properties share one value.
  ''' </summary>
  Public Overridable Property Category() As ICode Implements IUserDefinedWebFormRequest.Category
    Get
      Return Getter("Category")
    End Get
    Set(ByVal Value As ICode)
      Setter("Category", Value)
    End Set
  End Property

  Public Overridable Property CategoryString() As String Implements IUserDefinedWebFormRequest.CategoryString
    Get
      ' Returns an empty string when no Category is set; for example, a Category whose Code is
      ' "GEN" yields "GEN".
      Dim t As ICode = Getter("Category")
      If t Is Nothing Then
        Return String.Empty
      Else
        Return t.Code
      End If
    End Get
    Set(ByVal Value As String)
      ' Reads the current Category to reach its List, so a Category must already be set before
      ' this setter is used; the entry found for Value is turned into a code object and assigned
      ' through the Category setter.
      Me.Category = Me.Category.List(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property AddedBy() As String Implements IUserDefinedWebFormRequest.AddedBy
    Get
      Return Getter("AddedBy")
    End Get
    Set(ByVal Value As String)
      Setter("AddedBy", Value)
    End Set
  End Property

  ''' <summary>
  ''' AddedBy, AddedOn, ChangedBy and ChangedOn follow the same Getter and Setter pattern, each
  ''' under its own key.
  ''' </summary>
  Public Overridable Property AddedOn() As Date Implements IUserDefinedWebFormRequest.AddedOn
    Get
      Return Getter("AddedOn")
    End Get
    Set(ByVal Value As Date)
      Setter("AddedOn", Value)
    End Set
  End Property

  Public Overridable Property ChangedBy() As String Implements IUserDefinedWebFormRequest.ChangedBy
    Get
      Return Getter("ChangedBy")
    End Get
    Set(ByVal Value As String)
      Setter("ChangedBy", Value)
    End Set
  End Property

  Public Overridable Property ChangedOn() As Date Implements IUserDefinedWebFormRequest.ChangedOn
    Get
      Return Getter("ChangedOn")
    End Get
    Set(ByVal Value As Date)
      Setter("ChangedOn", Value)
    End Set
  End Property

  ''' <summary>
  ''' Kept as a plain Long under its own key like the other fields; this class does nothing else
  ''' with it.
  ''' </summary>
  Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedWebFormRequest.ConcurrencyId
    Get
      Return Getter("ConcurrencyId")
    End Get
    Set(ByVal Value As Long)
      Setter("ConcurrencyId", Value)
    End Set
  End Property

#End Region

End Class

End Namespace
