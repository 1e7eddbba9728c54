Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for a course document.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCourseDocument
		Inherits CALNENIX.API.Core.IBusinessObject

    Property OrganizationId() As String
    Property OrganizationUnitId() As String
    Property CourseCode() As String
    ''' <summary>
    ''' DocumentId is a Long and the fourth Fill argument, after the three course key values.
    ''' </summary>
    Property DocumentId() As Long
    ''' <summary>
    ''' DocumentCode, DocumentSubcode and DocumentType each come as an ICode with a String twin.
    ''' None of the three is a Fill argument.
    ''' </summary>
    Property DocumentCode() As CALNENIX.API.Core.ICode
    Property DocumentCodeString() As String
    Property DocumentSubcode() As CALNENIX.API.Core.ICode
    Property DocumentSubcodeString() As String
    Property DocumentDescription() As String
    Property DocumentPath() As String
    Property Comments() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
    ''' <summary>
    ''' StartDate and EndDate are Date values with no null form, so an unset one holds the Date
    ''' default.
    ''' </summary>
    Property StartDate() As Date
    Property EndDate() As Date
    Property DocumentType() As CALNENIX.API.Core.ICode
    Property DocumentTypeString() As String
  End Interface


  ''' <summary>
  ''' Defines the collection of course document objects. The user can select, add, and remove individual course document objects.
  ''' </summary>
  Public Interface IUserDefinedCourseDocuments
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an course document object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for course document object that is returned.</param>
    ''' <value>course document</value>
    ''' <returns>course document at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseDocument
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new course document object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created course document object.</returns>
    Function CreateNew() As IUserDefinedCourseDocument

    ''' <summary>
    ''' Creates a new course document object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added course document object.</returns>
    Function AddNew() As IUserDefinedCourseDocument

    ''' <summary>
    ''' Adds course document object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added course document</returns>
    Function Add(ByVal Item As IUserDefinedCourseDocument) As Integer

    ''' <summary>
    ''' Removes course document object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCourseDocument)

    ''' <summary>
    ''' Retrieves the initial collection of course documents
    ''' </summary>
    Sub Fill(ByVal OrganizationId As String, _
             ByVal OrganizationUnitId As String, _
             ByVal CourseCode As String, _
             ByVal DocumentId As Long)

#End Region

  End Interface
End Namespace
