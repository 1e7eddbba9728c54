Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for a related category of a course.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCourseRelated
		Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' The three course key values come first here and in Fill, followed by the two related
    ''' category values.
    ''' </summary>
    Property OrganizationId() As String
    Property OrganizationUnitId() As String
    Property CourseCode() As String
    ''' <summary>
    ''' RelatedCategory and RelatedSubCategory are both ICode members with String twins. Fill takes
    ''' both as Strings, category before subcategory.
    ''' </summary>
    Property RelatedCategory() As CALNENIX.API.Core.ICode
    Property RelatedCategoryString() As String
    Property RelatedSubCategory() As CALNENIX.API.Core.ICode
    Property RelatedSubCategoryString() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
  End Interface


  ''' <summary>
  ''' Defines the collection of Related objects. The user can select, add, and remove individual Related objects.
  ''' </summary>
  Public Interface IUserDefinedCourseRelateds
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an Related object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for Related object that is returned.</param>
    ''' <value>Related</value>
    ''' <returns>Related at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCourseRelated
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new Related object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created Related object.</returns>
    Function CreateNew() As IUserDefinedCourseRelated

    ''' <summary>
    ''' Creates a new Related object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added Related object.</returns>
    Function AddNew() As IUserDefinedCourseRelated

    ''' <summary>
    ''' Adds Related object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added Related</returns>
    Function Add(ByVal Item As IUserDefinedCourseRelated) As Integer

    ''' <summary>
    ''' Removes Related object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCourseRelated)

    ''' <summary>
    ''' Retrieves the initial collection of Related
    ''' </summary>
    Sub Fill(ByVal OrganizationId As String, _
             ByVal OrganizationUnitId As String, _
             ByVal CourseCode As String, _
             ByVal RelatedCategory As String, _
             ByVal RelatedSubCategory As String)

#End Region

  End Interface
End Namespace
