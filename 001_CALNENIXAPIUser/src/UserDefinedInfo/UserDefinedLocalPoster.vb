' Represents one local poster record as a business object whose every value is kept by the
' Core.BusinessObject base through Getter and Setter, keyed by the property's own name. Plain
' properties convert the stored object back to their declared type. Each code-typed property
' (poster type, municipality, language) has a string companion that reads the code text or writes
' by looking the text up in the current code object's list. Every constructor forwards to a base
' constructor.
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
''' <summary>
''' Concrete implementation of UserDefinedLocalPoster
''' </summary>
<Serializable()> _
Public Class UserDefinedLocalPoster
  Inherits Core.BusinessObject
  Implements UserDefinedInfo.IUserDefinedLocalPoster


#Region " DEFAULT CONSTRUCTORS "

	''' <summary>
	''' Every constructor only forwards to the matching Core.BusinessObject constructor, so any
	''' setup of storage or schema happens in the base.
	''' </summary>
	Sub New()
		MyBase.New()
	End Sub

	Sub New(ByVal Container As Core.IBusinessObjectCollection)
		MyBase.New(Container)
	End Sub

	Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
		MyBase.New(Container, Row)
	End Sub

	Sub New(ByVal Schema As Core.ISchema)
		MyBase.New(Schema)
	End Sub

  ' Needed for Serialization/Deserialization
  Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region " PROPERTIES "

  ''' <summary>
  ''' The string passed to Getter and Setter in every property equals the property's name, so
  ''' renaming a property means keeping that key matched to the name the base stores it under.
  ''' </summary>
  Public Overridable Property MasterCustomerId() As String Implements UserDefinedInfo.IUserDefinedLocalPoster.MasterCustomerId
    Get
      Return CStr(Me.Getter("MasterCustomerId"))
    End Get
    Set(ByVal Value As String)
      Me.Setter("MasterCustomerId", Value)
    End Set
  End Property

  Public Overridable Property SubcustomerId() As Integer Implements UserDefinedInfo.IUserDefinedLocalPoster.SubcustomerId
    Get
      ' CInt uses Visual Basic conversion rules, so a stored Nothing comes back as 0 rather than
      ' raising an error.
      Return CInt(Me.Getter("SubcustomerId"))
    End Get
    Set(ByVal Value As Integer)
      Me.Setter("SubcustomerId", Value)
    End Set
  End Property

  Public Overridable Property PosterType() As Core.ICode Implements UserDefinedInfo.IUserDefinedLocalPoster.PosterType
    Get
      Return DirectCast(Me.Getter("PosterType"), Core.ICode)
    End Get
    Set(ByVal Value As Core.ICode)
      Me.Setter("PosterType", Value)
    End Set
  End Property

  ''' <summary>
  ''' The getter reports an unset poster type as an empty string, not Nothing, so callers can
  ''' compare the text without a null check.
  ''' </summary>
  Public Overridable Property PosterTypeString() As String Implements UserDefinedInfo.IUserDefinedLocalPoster.PosterTypeString
    Get
      Dim oObject As Core.ICode = DirectCast(Me.Getter("PosterType"), Core.ICode)
      If oObject Is Nothing Then Return String.Empty
      Return oObject.Code
    End Get
    Set(ByVal Value As String)
      ' The lookup goes through the List of the current PosterType, so PosterType must already
      ' hold a code object before this setter runs; the resolved code is then stored through the
      ' PosterType setter, under the same key.
      Me.PosterType = PosterType.List.Item(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property Municipality() As Core.ICode Implements UserDefinedInfo.IUserDefinedLocalPoster.Municipality
    Get
      Return DirectCast(Me.Getter("Municipality"), Core.ICode)
    End Get
    Set(ByVal Value As Core.ICode)
      Me.Setter("Municipality", Value)
    End Set
  End Property

  Public Overridable Property MunicipalityString() As String Implements UserDefinedInfo.IUserDefinedLocalPoster.MunicipalityString
    Get
      Dim oObject As Core.ICode = DirectCast(Me.Getter("Municipality"), Core.ICode)
      If oObject Is Nothing Then Return String.Empty
      Return oObject.Code
    End Get
    Set(ByVal Value As String)
      ' Same rule as PosterTypeString: Municipality must already be set, because its List supplies
      ' the lookup for Value.
      Me.Municipality = Municipality.List.Item(Value).ToCodeObject
    End Set
  End Property

  Public Overridable Property Quantity() As Integer Implements UserDefinedInfo.IUserDefinedLocalPoster.Quantity
    Get
      Return CInt(Me.Getter("Quantity"))
    End Get
    Set(ByVal Value As Integer)
      Me.Setter("Quantity", Value)
    End Set
  End Property

  Public Overridable Property StartDate() As Date Implements UserDefinedInfo.IUserDefinedLocalPoster.StartDate
    Get
      ' CDate turns a stored Nothing into the default Date value (midnight of day one) instead of
      ' failing.
      Return CDate(Me.Getter("StartDate"))
    End Get
    Set(ByVal Value As Date)
      Me.Setter("StartDate", Value)
    End Set
  End Property

  Public Overridable Property EndDate() As Date Implements UserDefinedInfo.IUserDefinedLocalPoster.EndDate
    Get
      Return CDate(Me.Getter("EndDate"))
    End Get
    Set(ByVal Value As Date)
      Me.Setter("EndDate", Value)
    End Set
  End Property

  Public Overridable Property AddedBy() As String Implements UserDefinedInfo.IUserDefinedLocalPoster.AddedBy
    Get
      Return CStr(Me.Getter("AddedBy"))
    End Get
    Set(ByVal Value As String)
      Me.Setter("AddedBy", Value)
    End Set
  End Property

  Public Overridable Property AddedOn() As Date Implements UserDefinedInfo.IUserDefinedLocalPoster.AddedOn
    Get
      Return CDate(Me.Getter("AddedOn"))
    End Get
    Set(ByVal Value As Date)
      Me.Setter("AddedOn", Value)
    End Set
  End Property

  Public Overridable Property ChangedBy() As String Implements UserDefinedInfo.IUserDefinedLocalPoster.ChangedBy
    Get
      Return CStr(Me.Getter("ChangedBy"))
    End Get
    Set(ByVal Value As String)
      Me.Setter("ChangedBy", Value)
    End Set
  End Property

  Public Overridable Property ChangedOn() As Date Implements UserDefinedInfo.IUserDefinedLocalPoster.ChangedOn
    Get
      Return CDate(Me.Getter("ChangedOn"))
    End Get
    Set(ByVal Value As Date)
      Me.Setter("ChangedOn", Value)
    End Set
  End Property

  Public Overridable Property ConcurrencyId() As Long Implements UserDefinedInfo.IUserDefinedLocalPoster.ConcurrencyId
    Get
      ' Kept as Long to match the 64-bit concurrency column; CLng follows the same conversion
      ' rules as the other getters.
      Return CLng(Me.Getter("ConcurrencyId"))
    End Get
    Set(ByVal Value As Long)
      Me.Setter("ConcurrencyId", Value)
    End Set
  End Property

  Public Overridable Property Language() As Core.ICode Implements UserDefinedInfo.IUserDefinedLocalPoster.Language
    Get
      Return DirectCast(Me.Getter("Language"), Core.ICode)
    End Get
    Set(ByVal Value As Core.ICode)
      Me.Setter("Language", Value)
    End Set
  End Property

  Public Overridable Property LanguageString() As String Implements UserDefinedInfo.IUserDefinedLocalPoster.LanguageString
    Get
      Dim oObject As Core.ICode = DirectCast(Me.Getter("Language"), Core.ICode)
      If oObject Is Nothing Then Return String.Empty
      Return oObject.Code
    End Get
    Set(ByVal Value As String)
      ' As with the other string companions, Language must already hold a code object whose List
      ' can resolve Value.
      Me.Language = Language.List.Item(Value).ToCodeObject
    End Set
  End Property

#End Region
End Class


End Namespace
