Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties and methods for individual portions of a CustomerUpdate. The properties contain specific individual pieces
  ''' of information needed to perform a portion of the CustomerUpdate.
  ''' </summary>
  Public Interface IUserDefinedCustomerUpdateCommunicationAdd
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' MasterCustomerId, SubcustomerId and ChangeId match the head of IUserDefinedCustomerUpdate.
    ''' CommunicationAddId is the fourth Fill argument, after those three.
    ''' </summary>
    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property ChangeId() As Long
    Property CommunicationAddId() As Long
    Property LabelName() As String
    ''' <summary>
    ''' ReplaceCommunicationFlag heads a group of Replace members: a type and a location code, each
    ''' with a String twin, plus a formatted String.
    ''' </summary>
    Property ReplaceCommunicationFlag() As Boolean
    Property ReplaceCommunicationType() As CALNENIX.API.Core.ICode
    Property ReplaceCommunicationTypeString() As String
    Property ReplaceCommunicationLocationCode() As CALNENIX.API.Core.ICode
    Property ReplaceCommunicationLocationCodeString() As String
    Property ReplaceCommunicationFormatted() As String
    ''' <summary>
    ''' The members from CommunicationTypeCode on mirror the Replace group in shape, with type and
    ''' location codes paired with Strings and a formatted String.
    ''' </summary>
    Property CommunicationTypeCode() As CALNENIX.API.Core.ICode
    Property CommunicationTypeCodeString() As String
    Property CommunicationLocationCode() As CALNENIX.API.Core.ICode
    Property CommunicationLocationCodeString() As String
    ''' <summary>
    ''' CommunicationFormatted is a plain String. No code object governs its content.
    ''' </summary>
    Property CommunicationFormatted() As String

    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long

  End Interface


  ''' <summary>
  ''' Defines the collection of CustomerUpdateCommunicationAdds objects. The user can select, add, and remove individual CustomerUpdateCommunicationAdds objects.
  ''' </summary>
  Public Interface IUserDefinedCustomerUpdateCommunicationAdds
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an CustomerUpdateCommunicationAdds object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for CustomerUpdateCommunicationAdds object that is returned.</param>
    ''' <value>CustomerUpdateCommunicationAdds</value>
    ''' <returns>CustomerUpdateCommunicationAdds at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdateCommunicationAdd
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new CustomerUpdateCommunicationAdds object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created CustomerUpdateCommunicationAdds object.</returns>
    Function CreateNew() As IUserDefinedCustomerUpdateCommunicationAdd

    ''' <summary>
    ''' Creates a new CustomerUpdateCommunicationAdds object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added CustomerUpdateCommunicationAdds object.</returns>
    Function AddNew() As IUserDefinedCustomerUpdateCommunicationAdd

    ''' <summary>
    ''' Adds CustomerUpdateCommunicationAdds object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added CustomerUpdateCommunicationAdds</returns>
    Function Add(ByVal Item As IUserDefinedCustomerUpdateCommunicationAdd) As Integer

    ''' <summary>
    ''' Removes CustomerUpdateCommunicationAdds object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCustomerUpdateCommunicationAdd)

    ''' <summary>
    ''' Retrieves the initial collection of CustomerUpdateCommunicationAdds
    ''' </summary>
    Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal CommunicationAddId As Long)
#End Region

  End Interface
End Namespace
