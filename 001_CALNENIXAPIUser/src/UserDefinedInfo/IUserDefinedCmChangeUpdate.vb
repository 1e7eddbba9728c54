Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties of an update made for a change management change.
  ''' </summary>
  Public Interface IUserDefinedCmChangeUpdate
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' ChangeId and UpdateId, both Long, are the two arguments Fill selects on, in that order.
    ''' </summary>
    Property ChangeId() As Long
    Property UpdateId() As Long
    ''' <summary>
    ''' DateStarted and DateLive are Date values, which have no null form. An unset date reads as
    ''' the Date default rather than as nothing, so callers must not test them for null.
    ''' </summary>
    Property DateStarted() As Date
    Property DateLive() As Date
    Property Notes() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
    ''' <summary>
    ''' UpdateType comes as a code object, and its text form is UpdateTypeString. Both sit at the
    ''' end of the member list rather than next to the key.
    ''' </summary>
    Property UpdateType() As CALNENIX.API.Core.ICode
    Property UpdateTypeString() As String

  End Interface


  ''' <summary>
  ''' Defines the collection of IChangeUpdates objects. The user can select, add, and remove individual IChangeUpdates objects.
  ''' </summary>
  Public Interface IUserDefinedCmChangeUpdates
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an IChangeUpdates object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for IChangeUpdates object that is returned.</param>
    ''' <value>IChangeUpdates</value>
    ''' <returns>IChangeUpdates at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmChangeUpdate
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new IChangeUpdates object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created IChangeUpdates object.</returns>
    Function CreateNew() As IUserDefinedCmChangeUpdate

    ''' <summary>
    ''' Creates a new IChangeUpdates object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added IChangeUpdates object.</returns>
    Function AddNew() As IUserDefinedCmChangeUpdate

    ''' <summary>
    ''' Adds IChangeUpdates object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added IChangeUpdates</returns>
    Function Add(ByVal Item As IUserDefinedCmChangeUpdate) As Integer

    ''' <summary>
    ''' Removes IChangeUpdates object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCmChangeUpdate)

    ''' <summary>
    ''' Retrieves the initial collection of IChangeUpdates
    ''' </summary>
    Sub Fill(ByVal ChangeId As Long, _
  ByVal UpdateId As Long)

#End Region

  End Interface
End Namespace
