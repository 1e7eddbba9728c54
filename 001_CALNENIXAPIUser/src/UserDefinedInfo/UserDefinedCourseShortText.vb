' Represents one entry of user-defined short text for a course, keyed by organization,
' organization unit, course code and language. Each property reads and writes a named value
' through the inherited Getter and Setter, using the same names the list class declares in its
' schema, and the list class creates and fills these objects. LanguageString is a plain-text view
' over the Language code object.
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core
Imports CALNENIX.API

Namespace UserDefinedInfo

  ''' <summary>
  ''' All value storage lives in the business-object base class; this class only maps typed property
  ''' names onto it.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedCourseShortText
    Inherits BusinessObject
    Implements IUserDefinedCourseShortText

#Region " Construction "

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      ' Creates an object that belongs to a collection but has no backing data row yet, so the
      ' base receives Nothing for the row.
      MyBase.New(Container, Nothing)
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
      MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub

#End Region

#Region " UserDefinedCourseShortText Interface "

    Public Overridable Property OrganizationId() As String Implements IUserDefinedCourseShortText.OrganizationId
      Get
        ' The string key here and in each property below must match a Name added in the list's
        ' InitializeSchema; "OrganizationId" there is key part 1 and maps to ORG_ID.
        Return CType(Getter("OrganizationId"), String)
      End Get
      Set(ByVal Value As String)
        Setter("OrganizationId", Value)
      End Set
    End Property

    Public Overridable Property OrganizationUnitId() As String Implements IUserDefinedCourseShortText.OrganizationUnitId
      Get
        Return CType(Getter("OrganizationUnitId"), String)
      End Get
      Set(ByVal Value As String)
        Setter("OrganizationUnitId", Value)
      End Set
    End Property

    Public Overridable Property CourseCode() As String Implements IUserDefinedCourseShortText.CourseCode
      Get
        Return CType(Getter("CourseCode"), String)
      End Get
      Set(ByVal Value As String)
        Setter("CourseCode", Value)
      End Set
    End Property

    Public Overridable Property Language() As CALNENIX.API.Core.ICode Implements IUserDefinedCourseShortText.Language
      Get
        Return CType(Getter("Language"), CALNENIX.API.Core.ICode)
      End Get
      Set(ByVal Value As CALNENIX.API.Core.ICode)
        Setter("Language", Value)
      End Set
    End Property

    Public Overridable Property LanguageString() As String Implements IUserDefinedCourseShortText.LanguageString
      Get
        Dim oProp As CALNENIX.API.Core.ICode
        ' Reads the stored code object through Getter rather than through the Language property,
        ' so an override of Language does not change what this getter returns.
        oProp = CType(Getter("Language"), CALNENIX.API.Core.ICode)
        ' When no language is set, the result is an empty string rather than Nothing, so callers
        ' can compare or concatenate it without a null check.
        If oProp Is Nothing Then
          Return String.Empty
        Else
          Return oProp.Code
        End If
      End Get
      Set(ByVal Value As String)
        ' Looks the text up in the application's "Language" code list and converts the match to a
        ' code object. The assignment goes through the Language property, so any override of that
        ' setter still runs.
        Language = App.Codes.Item("Language").List.Item(Value).ToCodeObject
      End Set
    End Property

    Public Overridable Property ShortText() As String Implements IUserDefinedCourseShortText.ShortText
      Get
        Return CType(Getter("ShortText"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ShortText", Value)
      End Set
    End Property

    Public Overridable Property AddedBy() As String Implements IUserDefinedCourseShortText.AddedBy
      Get
        Return CType(Getter("AddedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("AddedBy", Value)
      End Set
    End Property

    Public Overridable Property AddedOn() As Date Implements IUserDefinedCourseShortText.AddedOn
      Get
        ' If Getter returns Nothing, CType to DateTime yields DateTime.MinValue instead of
        ' failing. ChangedOn behaves the same way, and ConcurrencyId yields 0.
        Return CType(Getter("AddedOn"), DateTime)
      End Get
      Set(ByVal Value As Date)
        Setter("AddedOn", Value)
      End Set
    End Property

    Public Overridable Property ChangedBy() As String Implements IUserDefinedCourseShortText.ChangedBy
      Get
        Return CType(Getter("ChangedBy"), String)
      End Get
      Set(ByVal Value As String)
        Setter("ChangedBy", Value)
      End Set
    End Property

    Public Overridable Property ChangedOn() As Date Implements IUserDefinedCourseShortText.ChangedOn
      Get
        Return CType(Getter("ChangedOn"), DateTime)
      End Get
      Set(ByVal Value As Date)
        Setter("ChangedOn", Value)
      End Set
    End Property

    Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedCourseShortText.ConcurrencyId
      Get
        Return CType(Getter("ConcurrencyId"), Int64)
      End Get
      Set(ByVal Value As Long)
        Setter("ConcurrencyId", Value)
      End Set
    End Property

#End Region

  End Class

End Namespace
