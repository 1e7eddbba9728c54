' Exposes a transcript course business object that adds user-defined fields on top of the base
' transcript course type. Each property reads or writes through the inherited Getter and Setter
' using a string key. These keys are the same Name values that TranscriptCourses.InitializeSchema
' registers, so a property and its schema entry have to be renamed together. Two properties are
' scalar values that can be set, and the other nine are read-only child lists.
Imports CALNENIX.API.Core
Imports CALNENIX.API.User.UserDefinedInfo

Namespace TranscriptInfo
<Serializable()> Public Class TranscriptCourse
  Inherits CALNENIX.API.Base.TranscriptInfo.TranscriptCourse

#Region "Constructors"

  ''' <summary>
  ''' Visual Basic does not inherit constructors, so each base constructor form is declared again
  ''' here. That lets this type be created in the same ways as its base, and each one only forwards
  ''' to it.
  ''' </summary>
  Public Sub New()

    MyBase.New()

  End Sub

  Public Sub New(ByVal Container As IBusinessObjectCollection)

    MyBase.New(Container)

  End Sub

  ''' <summary>
  ''' Forwards both the owning container and an existing DataRow to the base, which does all field
  ''' handling.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)

    MyBase.New(Container, Row)

  End Sub

  Public Sub New(ByVal Schema As ISchema)

    MyBase.New(Schema)

  End Sub

  ''' <summary>
  ''' The serialization formatter looks for this signature on the concrete type when it rebuilds an
  ''' ISerializable object. A derived class must therefore declare it itself.
  ''' </summary>
  Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region ''''''' Constructors

  'UserDefinedDefaultCapacity - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable Property UserDefinedDefaultCapacity() As Decimal
    Get
      ' CDec turns a Nothing result into 0, which matches the schema's DefaultValue of 0. A stored
      ' value that cannot convert to Decimal throws InvalidCastException.
      Return CDec(Getter("UserDefinedDefaultCapacity"))
    End Get
    Set(ByVal Value As Decimal)
      ' The value goes to Setter as is. The allowed range of 18 nines on either side is declared
      ' only on the schema entry.
      Setter("UserDefinedDefaultCapacity", Value)
    End Set
  End Property
  'UserDefinedFriendlyUrl - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable Property UserDefinedFriendlyUrl() As String
    Get
      ' CStr leaves Nothing as Nothing, so callers get Nothing rather than an empty string when no
      ' URL is stored.
      Return CStr(Getter("UserDefinedFriendlyUrl"))
    End Get
    Set(ByVal Value As String)
      Setter("UserDefinedFriendlyUrl", Value)
    End Set
  End Property
  'UserDefinedCourseCategories - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedCourseCategories() As IUserDefinedCourseCategories
    Get
      ' These list properties have no setter, so callers change the returned collection instead of
      ' replacing it. DirectCast passes Nothing through and throws if the stored object does not
      ' implement the interface.
      Return DirectCast(Getter("UserDefinedCourseCategories"), IUserDefinedCourseCategories)
    End Get
  End Property
  'UserDefinedCourseDocuments - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedCourseDocuments() As IUserDefinedCourseDocuments
    Get
      Return DirectCast(Getter("UserDefinedCourseDocuments"), IUserDefinedCourseDocuments)
    End Get
  End Property
  'UserDefinedCourseKeywords - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedCourseKeywords() As IUserDefinedCourseKeywords
    Get
      Return DirectCast(Getter("UserDefinedCourseKeywords"), IUserDefinedCourseKeywords)
    End Get
  End Property
  'UserDefinedCourseLongTextList - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedCourseLongTextList() As IUserDefinedCourseLongTextList
    Get
      Return DirectCast(Getter("UserDefinedCourseLongTextList"), IUserDefinedCourseLongTextList)
    End Get
  End Property
  'UserDefinedCourseRelateds - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedCourseRelateds() As IUserDefinedCourseRelateds
    Get
      Return DirectCast(Getter("UserDefinedCourseRelateds"), IUserDefinedCourseRelateds)
    End Get
  End Property
  'UserDefinedCourseShortTextList - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedCourseShortTextList() As IUserDefinedCourseShortTextList
    Get
      Return DirectCast(Getter("UserDefinedCourseShortTextList"), IUserDefinedCourseShortTextList)
    End Get
  End Property
  'UserDefinedTranscriptCourseConfirmTextList - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedTranscriptCourseConfirmTextList() As IUserDefinedTranscriptCourseConfirmTextList
    Get
      ' Same pattern as the other lists: the key string must equal the Name given to this list in
      ' the collection schema.
      Return DirectCast(Getter("UserDefinedTranscriptCourseConfirmTextList"), IUserDefinedTranscriptCourseConfirmTextList)
    End Get
  End Property
  'UserDefinedTranscriptCourseSetupFacilitiees - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedTranscriptCourseSetupFacilitiees() As IUserDefinedTranscriptCourseSetupFacilitiees
    Get
      Return DirectCast(Getter("UserDefinedTranscriptCourseSetupFacilitiees"), IUserDefinedTranscriptCourseSetupFacilitiees)
    End Get
  End Property
  'UserDefinedObnoraViewTranscriptAttacheddoces - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedObnoraViewTranscriptAttacheddoces() As IUserDefinedObnoraViewTranscriptAttacheddoces
    Get
      ' The key is copied exactly as the schema spells it, and any spelling change has to be made
      ' in both places.
      Return DirectCast(Getter("UserDefinedObnoraViewTranscriptAttacheddoces"), IUserDefinedObnoraViewTranscriptAttacheddoces)
    End Get
  End Property
  'UserDefinedObnoraWebCatalogcredits - start of custom properties
  <System.ComponentModel.Bindable(True)> _
  Public Overridable ReadOnly Property UserDefinedObnoraWebCatalogcredits() As IUserDefinedObnoraViewWebCatalogcredites
    Get
      ' This key does not follow the interface name IUserDefinedObnoraViewWebCatalogcredites.
      ' Getter is looked up by the schema Name string, not by the type.
      Return DirectCast(Getter("UserDefinedObnoraWebCatalogcredits"), IUserDefinedObnoraViewWebCatalogcredites)
    End Get
  End Property
End Class
End Namespace
