Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties of an issue reported against a change management change.
  ''' </summary>
  Public Interface IUserDefinedCmChangeIssue
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' ChangeId and IssueId, both Long, are the two arguments Fill selects on. ChangeId has the
    ''' same name and type as the key of IUserDefinedCmChangeFunction.
    ''' </summary>
    Property ChangeId() As Long
    Property IssueId() As Long
    Property IssueDescription() As String
    ''' <summary>
    ''' ResolvedFlag and WorkaroundFlag are independent Booleans, so an issue can carry both as true
    ''' or both as false.
    ''' </summary>
    Property ResolvedFlag() As Boolean
    Property ReportedBy() As String
    Property Notes() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
    Property WorkaroundFlag() As Boolean

  End Interface


  ''' <summary>
  ''' Defines the collection of IChangeIssues objects. The user can select, add, and remove individual IChangeIssues objects.
  ''' </summary>
  Public Interface IUserDefinedCmChangeIssues
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an IChangeIssues object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for IChangeIssues object that is returned.</param>
    ''' <value>IChangeIssues</value>
    ''' <returns>IChangeIssues at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmChangeIssue
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new IChangeIssues object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created IChangeIssues object.</returns>
    Function CreateNew() As IUserDefinedCmChangeIssue

    ''' <summary>
    ''' Creates a new IChangeIssues object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added IChangeIssues object.</returns>
    Function AddNew() As IUserDefinedCmChangeIssue

    ''' <summary>
    ''' Adds IChangeIssues object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added IChangeIssues</returns>
    Function Add(ByVal Item As IUserDefinedCmChangeIssue) As Integer

    ''' <summary>
    ''' Removes IChangeIssues object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCmChangeIssue)

    ''' <summary>
    ''' Retrieves the initial collection of IChangeIssues
    ''' </summary>
    Sub Fill(ByVal ChangeId As Long, _
  ByVal IssueId As Long)

#End Region

  End Interface
End Namespace
