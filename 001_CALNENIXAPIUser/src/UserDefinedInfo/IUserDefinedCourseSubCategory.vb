Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for a course subscription category.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCourseSubCategory
		Inherits CALNENIX.API.Core.IBusinessObject

    Property OrganizationId() As String
    Property OrganizationUnitId() As String
    Property CourseCode() As String
    ''' <summary>
    ''' SubscriptionCategoryCode and CategoryCode are both ICode members with String forms. Fill
    ''' takes them as Strings, subscription category first.
    ''' </summary>
    Property SubscriptionCategoryCode() As CALNENIX.API.Core.ICode
    Property SubscriptionCategoryCodeString() As String
    ''' <summary>
    ''' This CategoryCode has the same name and type as the member in IUserDefinedCourseCategory,
    ''' but it belongs to this record and is paired with the subscription category.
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
  ''' Defines the collection of course subscription category objects. The user can select, add, and remove individual
  ''' course subscription category objects.
  ''' </summary>
  Public Interface IUserDefinedCourseSubCategories
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an course subscription category object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for course subscription category object that is returned.</param>
    ''' <value>course subscription category</value>
    ''' <returns>course subscription category at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseSubCategory
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new course subscription category object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created course subscription category object.</returns>
    Function CreateNew() As IUserDefinedCourseSubCategory

    ''' <summary>
    ''' Creates a new course subscription category object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added course subscription category object.</returns>
    Function AddNew() As IUserDefinedCourseSubCategory

    ''' <summary>
    ''' Adds course subscription category object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added course subscription category</returns>
    Function Add(ByVal Item As IUserDefinedCourseSubCategory) As Integer

    ''' <summary>
    ''' Removes course subscription category object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCourseSubCategory)

    ''' <summary>
    ''' Retrieves the initial collection of course subscription categories
    ''' </summary>
    Sub Fill(ByVal OrganizationId As String, _
             ByVal OrganizationUnitId As String, _
             ByVal CourseCode As String, _
             ByVal SubscriptionCategoryCode As String, _
             ByVal CategoryCode As String)

#End Region

  End Interface
End Namespace
