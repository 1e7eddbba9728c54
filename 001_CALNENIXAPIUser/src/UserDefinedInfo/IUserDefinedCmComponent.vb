Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties of a component affected by a change management change.
  ''' </summary>
  Public Interface IUserDefinedCmComponent
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' ChangeId and ComponentId are the pair Fill selects on, both Long and in that order.
    ''' </summary>
    Property ChangeId() As Long
    Property ComponentId() As Long
    ''' <summary>
    ''' Three codes here each come in an ICode and a String form: ComponentType, ChangeType and
    ''' ComponentSystem. Keep each pair together when adding or retyping members.
    ''' </summary>
    Property ComponentType() As CALNENIX.API.Core.ICode
    Property ComponentTypeString() As String
    Property ComponentName() As String
    ''' <summary>
    ''' Change is a String, unlike the Long ChangeId above. The two are separate members and are not
    ''' interchangeable.
    ''' </summary>
    Property Change() As String
    Property ChangeType() As CALNENIX.API.Core.ICode
    Property ChangeTypeString() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
    Property ComponentSystem() As CALNENIX.API.Core.ICode
    Property ComponentSystemString() As String
    ''' <summary>
    ''' ProdFlag, TestFlag, DevFlag and ActiveFlag are independent Booleans, so any combination of
    ''' them can be set.
    ''' </summary>
    Property ProdFlag() As Boolean
    Property TestFlag() As Boolean
    Property DevFlag() As Boolean
    Property ActiveFlag() As Boolean
    Property RelatedObjectName() As String

  End Interface


  ''' <summary>
  ''' Defines the collection of IComponents objects. The user can select, add, and remove individual IComponents objects.
  ''' </summary>
  Public Interface IUserDefinedCmComponents
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an IComponents object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for IComponents object that is returned.</param>
    ''' <value>IComponents</value>
    ''' <returns>IComponents at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmComponent
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new IComponents object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created IComponents object.</returns>
    Function CreateNew() As IUserDefinedCmComponent

    ''' <summary>
    ''' Creates a new IComponents object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added IComponents object.</returns>
    Function AddNew() As IUserDefinedCmComponent

    ''' <summary>
    ''' Adds IComponents object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added IComponents</returns>
    Function Add(ByVal Item As IUserDefinedCmComponent) As Integer

    ''' <summary>
    ''' Removes IComponents object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCmComponent)

    ''' <summary>
    ''' Retrieves the initial collection of IComponents
    ''' </summary>
    Sub Fill(ByVal ChangeId As Long, _
             ByVal ComponentId As Long)

#End Region

  End Interface
End Namespace
