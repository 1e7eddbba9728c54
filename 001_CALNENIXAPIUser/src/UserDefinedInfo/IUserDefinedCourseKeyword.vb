Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for a course keyword.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCourseKeyword
		Inherits CALNENIX.API.Core.IBusinessObject

    Property OrganizationId() As String
    Property OrganizationUnitId() As String
    Property CourseCode() As String
		''' <summary>
		''' CourseKeywordId is a Long and the fourth Fill argument. Keywords are selected by this
		''' ID, not by the Keyword text.
		''' </summary>
		Property CourseKeywordId() As Long
		''' <summary>
		''' Keyword is a free String, not a code object, so no code table restricts its values
		''' through this interface.
		''' </summary>
		Property Keyword() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
  End Interface


  ''' <summary>
  ''' Defines the collection of course keyword objects. The user can select, add, and remove individual course keyword objects.
  ''' </summary>
  Public Interface IUserDefinedCourseKeywords
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an course keyword object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for course keyword object that is returned.</param>
    ''' <value>course keyword</value>
    ''' <returns>course keyword at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseKeyword
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new course keyword object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created course keyword object.</returns>
    Function CreateNew() As IUserDefinedCourseKeyword

    ''' <summary>
    ''' Creates a new course keyword object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added course keyword object.</returns>
    Function AddNew() As IUserDefinedCourseKeyword

    ''' <summary>
    ''' Adds course keyword object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added course keyword</returns>
    Function Add(ByVal Item As IUserDefinedCourseKeyword) As Integer

    ''' <summary>
    ''' Removes course keyword object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCourseKeyword)

    ''' <summary>
    ''' Retrieves the initial collection of course keywords
    ''' </summary>
    Sub Fill(ByVal OrganizationId As String, _
             ByVal OrganizationUnitId As String, _
             ByVal CourseCode As String, _
				     ByVal CourseKeywordId As Long)

#End Region

  End Interface
End Namespace
