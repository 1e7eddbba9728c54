Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for the long text of a course in a language.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCourseLongText
		Inherits CALNENIX.API.Core.IBusinessObject

    Property OrganizationId() As String
    Property OrganizationUnitId() As String
    Property CourseCode() As String
    ''' <summary>
    ''' Language is the fourth Fill argument, taken there as a String. A long text row is picked by
    ''' language together with the three course key values.
    ''' </summary>
    Property Language() As CALNENIX.API.Core.ICode
    Property LanguageString() As String
    ''' <summary>
    ''' LongText is a String with no length stated here. Short text is a separate record type with
    ''' the same key shape.
    ''' </summary>
    Property LongText() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
  End Interface


  ''' <summary>
  ''' Defines the collection of Long Text objects. The user can select, add, and remove individual Long Text objects.
  ''' </summary>
  Public Interface IUserDefinedCourseLongTextList
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an Long Text object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for Long Text object that is returned.</param>
    ''' <value>Long Text</value>
    ''' <returns>Long Text at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseLongText
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new Long Text object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created Long Text object.</returns>
    Function CreateNew() As IUserDefinedCourseLongText

    ''' <summary>
    ''' Creates a new Long Text object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added Long Text object.</returns>
    Function AddNew() As IUserDefinedCourseLongText

    ''' <summary>
    ''' Adds Long Text object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added Long Text</returns>
    Function Add(ByVal Item As IUserDefinedCourseLongText) As Integer

    ''' <summary>
    ''' Removes Long Text object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCourseLongText)

    ''' <summary>
    ''' Retrieves the initial collection of Long Text
    ''' </summary>
    Sub Fill(ByVal OrganizationId As String, _
             ByVal OrganizationUnitId As String, _
             ByVal CourseCode As String, _
             ByVal Language As String)

#End Region

  End Interface
End Namespace
