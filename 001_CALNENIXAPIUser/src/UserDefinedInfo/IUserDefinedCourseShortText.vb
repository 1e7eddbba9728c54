Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for the short text of a course in a language.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCourseShortText
		Inherits CALNENIX.API.Core.IBusinessObject

    Property OrganizationId() As String
    Property OrganizationUnitId() As String
    Property CourseCode() As String
    ''' <summary>
    ''' Language is the fourth Fill argument, taken there as a String. A short text row is picked by
    ''' language along with the three course key values.
    ''' </summary>
    Property Language() As CALNENIX.API.Core.ICode
    Property LanguageString() As String
    ''' <summary>
    ''' ShortText is a String. Its key shape matches the long text record exactly, though the two
    ''' are separate record types.
    ''' </summary>
    Property ShortText() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
  End Interface


  ''' <summary>
  ''' Defines the collection of Short Text objects. The user can select, add, and remove individual Short Text objects.
  ''' </summary>
  Public Interface IUserDefinedCourseShortTextList
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an Short Text object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for Short Text object that is returned.</param>
    ''' <value>Short Text</value>
    ''' <returns>Short Text at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseShortText
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new Short Text object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created Short Text object.</returns>
    Function CreateNew() As IUserDefinedCourseShortText

    ''' <summary>
    ''' Creates a new Short Text object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added Short Text object.</returns>
    Function AddNew() As IUserDefinedCourseShortText

    ''' <summary>
    ''' Adds Short Text object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added Short Text</returns>
    Function Add(ByVal Item As IUserDefinedCourseShortText) As Integer

    ''' <summary>
    ''' Removes Short Text object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCourseShortText)

    ''' <summary>
    ''' Retrieves the initial collection of Short Text
    ''' </summary>
    Sub Fill(ByVal OrganizationId As String, _
             ByVal OrganizationUnitId As String, _
             ByVal CourseCode As String, _
             ByVal Language As String)

#End Region

  End Interface
End Namespace
