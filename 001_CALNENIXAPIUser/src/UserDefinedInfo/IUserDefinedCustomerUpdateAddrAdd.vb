Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties and methods for individual portions of a CustomerUpdate. The properties contain specific individual pieces
  ''' of information needed to perform a portion of the CustomerUpdate.
  ''' </summary>
  Public Interface IUserDefinedCustomerUpdateAddrAdd
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' MasterCustomerId, SubcustomerId and ChangeId match the head of IUserDefinedCustomerUpdate.
    ''' AddrAddId is the fourth Fill argument, after those three.
    ''' </summary>
    Property MasterCustomerId() As String
    Property SubcustomerId() As Integer
    Property ChangeId() As Long
    Property AddrAddId() As Long
    Property LabelName() As String
    ''' <summary>
    ''' The Replace members form a group: a flag, a type code with its String twin, a Long customer
    ''' address ID and a formatted text. The members from AddressTypeCode on stand apart from that
    ''' group.
    ''' </summary>
    Property ReplaceAddressFlag() As Boolean
    Property ReplaceAddressTypeCode() As CALNENIX.API.Core.ICode
    Property ReplaceAddressTypeCodeString() As String
    Property ReplaceCustomerAddressId() As Long
    Property ReplaceFormattedAddress() As String
    Property AddressTypeCode() As CALNENIX.API.Core.ICode
    Property AddressTypeCodeString() As String
    Property Attention() As String
    Property Address1() As String
    Property Address2() As String
    Property City() As String
    ''' <summary>
    ''' State is a code object with a String twin, while City and Zip are plain Strings.
    ''' </summary>
    Property State() As CALNENIX.API.Core.ICode
    Property StateString() As String
    Property Zip() As String
    ''' <summary>
    ''' BillingFlag, PhysicalFlag and PrimaryFlag are independent Booleans, so any combination can
    ''' be set.
    ''' </summary>
    Property BillingFlag() As Boolean
    Property PhysicalFlag() As Boolean
    Property PrimaryFlag() As Boolean

    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long

  End Interface


  ''' <summary>
  ''' Defines the collection of CustomerUpdateAddrAdds objects. The user can select, add, and remove individual CustomerUpdateAddrAdds objects.
  ''' </summary>
  Public Interface IUserDefinedCustomerUpdateAddrAdds
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an CustomerUpdateAddrAdds object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for CustomerUpdateAddrAdds object that is returned.</param>
    ''' <value>CustomerUpdateAddrAdds</value>
    ''' <returns>CustomerUpdateAddrAdds at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdateAddrAdd
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new CustomerUpdateAddrAdds object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created CustomerUpdateAddrAdds object.</returns>
    Function CreateNew() As IUserDefinedCustomerUpdateAddrAdd

    ''' <summary>
    ''' Creates a new CustomerUpdateAddrAdds object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added CustomerUpdateAddrAdds object.</returns>
    Function AddNew() As IUserDefinedCustomerUpdateAddrAdd

    ''' <summary>
    ''' Adds CustomerUpdateAddrAdds object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added CustomerUpdateAddrAdds</returns>
    Function Add(ByVal Item As IUserDefinedCustomerUpdateAddrAdd) As Integer

    ''' <summary>
    ''' Removes CustomerUpdateAddrAdds object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCustomerUpdateAddrAdd)

    ''' <summary>
    ''' Retrieves the initial collection of CustomerUpdateAddrAdds
    ''' </summary>
    Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ChangeId As Long, ByVal AddrAddId As Long)
#End Region

  End Interface
End Namespace
