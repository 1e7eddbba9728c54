Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties of a change management change.
  ''' </summary>
  Public Interface IUserDefinedCmChangeFunction
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' ChangeId is the only argument Fill on the collection takes, so a Long change ID is the key
    ''' that rows are selected by.
    ''' </summary>
    Property ChangeId() As Long
    Property ChangeName() As String
    Property ChangeDescription() As String
    ''' <summary>
    ''' The change type is carried twice: as a code object here and as text in ChangeTypeString.
    ''' Implementers must expose both, so retyping the change type touches both members.
    ''' </summary>
    Property ChangeType() As CALNENIX.API.Core.ICode
    Property ChangeTypeString() As String
    Property Originator() As String
    Property PrimaryDev() As String
    Property RequestDate() As Date
    Property LiveDate() As Date
    Property ApprovedBy() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    ''' <summary>
    ''' ConcurrencyId is a Long. It sits with the added and changed audit members that every record
    ''' type in this set declares.
    ''' </summary>
    Property ConcurrencyId() As Long
    Property ChangeStatus() As CALNENIX.API.Core.ICode
    Property ChangeStatusString() As String
    ''' <summary>
    ''' ProdFlag, TestFlag and DevFlag are separate Booleans, so any mix of the three can be set at
    ''' once. None of them excludes another.
    ''' </summary>
    Property ProdFlag() As Boolean
    Property TestFlag() As Boolean
    Property DevFlag() As Boolean
    Property OriginalGapNumber() As Integer
    Property TouchOnUpdateFlag() As Boolean

  End Interface


  ''' <summary>
  ''' Defines the collection of IChangeFunction objects. The user can select, add, and remove individual IChangeFunction objects.
  ''' </summary>
  Public Interface IUserDefinedCmChangeFunctions
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an IChangeFunction object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for IChangeFunction object that is returned.</param>
    ''' <value>IChangeFunction</value>
    ''' <returns>IChangeFunction at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmChangeFunction
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new IChangeFunction object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created IChangeFunction object.</returns>
    Function CreateNew() As IUserDefinedCmChangeFunction

    ''' <summary>
    ''' Creates a new IChangeFunction object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added IChangeFunction object.</returns>
    Function AddNew() As IUserDefinedCmChangeFunction

    ''' <summary>
    ''' Adds IChangeFunction object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added IChangeFunction</returns>
    Function Add(ByVal Item As IUserDefinedCmChangeFunction) As Integer

    ''' <summary>
    ''' Removes IChangeFunction object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCmChangeFunction)

    ''' <summary>
    ''' Retrieves the initial collection of IChangeFunction
    ''' </summary>
    ''' <param name="ChangeId">ChangeId to select on</param>
    Sub Fill(ByVal ChangeId As Long)

#End Region

  End Interface
End Namespace
