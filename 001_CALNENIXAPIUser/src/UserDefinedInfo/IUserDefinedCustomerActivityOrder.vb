Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for an order linked to a customer activity.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCustomerActivityOrder
		Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' CustomerActivityId is a Long and OrderNumber a String, and together they are the two Fill
    ''' arguments. The order number is therefore kept as text, not as a number.
    ''' </summary>
    Property CustomerActivityId() As Long
    Property OrderNumber() As String
    ''' <summary>
    ''' Note is singular here, unlike the Notes member on other records in this set.
    ''' </summary>
    Property Note() As String
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
  End Interface


  ''' <summary>
  ''' Defines the collection of Customer Activity Order objects. The user can select, add, and remove individual Customer
  ''' Activity Order objects.
  ''' </summary>
  Public Interface IUserDefinedCustomerActivityOrders
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an Customer Activity Order object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for Customer Activity Order object that is returned.</param>
    ''' <value>Customer Activity Order</value>
    ''' <returns>Customer Activity Order at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerActivityOrder
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new Customer Activity Order object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created Customer Activity Order object.</returns>
    Function CreateNew() As IUserDefinedCustomerActivityOrder

    ''' <summary>
    ''' Creates a new Customer Activity Order object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added Customer Activity Order object.</returns>
    Function AddNew() As IUserDefinedCustomerActivityOrder

    ''' <summary>
    ''' Adds Customer Activity Order object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added Customer Activity Order</returns>
    Function Add(ByVal Item As IUserDefinedCustomerActivityOrder) As Integer

    ''' <summary>
    ''' Removes Customer Activity Order object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCustomerActivityOrder)

    ''' <summary>
    ''' Retrieves the initial collection of Customer Activity Orders
    ''' </summary>
    Sub Fill(ByVal CustomerActivityId As Long, ByVal OrderNumber As String)

#End Region

  End Interface
End Namespace
