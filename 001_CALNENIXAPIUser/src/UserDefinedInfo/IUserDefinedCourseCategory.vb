Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for a course category.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCourseCategory
		Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' OrganizationId, OrganizationUnitId and CourseCode lead every course record in this set. They
    ''' are also the first three Fill arguments, in the same order.
    ''' </summary>
    Property OrganizationId() As String
    Property OrganizationUnitId() As String
    Property CourseCode() As String
    ''' <summary>
    ''' Fill takes CategoryCode as its fourth argument as a String, not as an ICode, even though the
    ''' member here is a code object.
    ''' </summary>
    Property CategoryCode() As CALNENIX.API.Core.ICode
    Property CategoryCodeString() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
  End Interface


  ''' <summary>
  ''' Defines the collection of course category objects. The user can select, add, and remove individual course category objects.
  ''' </summary>
  Public Interface IUserDefinedCourseCategories
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an course category object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for course category object that is returned.</param>
    ''' <value>course category</value>
    ''' <returns>course category at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseCategory
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new course category object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created course category object.</returns>
    Function CreateNew() As IUserDefinedCourseCategory

    ''' <summary>
    ''' Creates a new course category object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added course category object.</returns>
    Function AddNew() As IUserDefinedCourseCategory

    ''' <summary>
    ''' Adds course category object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added course category</returns>
    Function Add(ByVal Item As IUserDefinedCourseCategory) As Integer

    ''' <summary>
    ''' Removes course category object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCourseCategory)

    ''' <summary>
    ''' Retrieves the initial collection of course categories
    ''' </summary>
    Sub Fill(ByVal OrganizationId As String, _
             ByVal OrganizationUnitId As String, _
             ByVal CourseCode As String, _
             ByVal CategoryCode As String)

#End Region

  End Interface
End Namespace
