Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for a customer dues split.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCustomerDuesSplit
		Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' The owner and the split each carry a String master ID, an Integer subcustomer ID and a label
    ''' name. These four ID values and StartDate are the Fill arguments.
    ''' </summary>
    Property OwnerMasterCustomerId() As String
    Property OwnerSubcustomerId() As Integer
    Property OwnerLabelName() As String
    Property SplitMasterCustomerId() As String
    Property SplitSubcustomerId() As Integer
    Property SplitLabelName() As String
    ''' <summary>
    ''' SplitPercent is Decimal, so fractional percents keep exact decimal digits; for example,
    ''' 33.33 stays 33.33 with no binary rounding.
    ''' </summary>
    Property SplitPercent() As Decimal
    ''' <summary>
    ''' Fill takes StartDate As DateTime, which is the same type as Date in Visual Basic, so no
    ''' conversion is needed.
    ''' </summary>
    Property StartDate() As Date
    Property EndDate() As Date
    ''' <summary>
    ''' The split attention customer uses the same String and Integer ID pair plus a label name.
    ''' SplitCustomerAddressId is a separate Long.
    ''' </summary>
    Property SplitAttentionMasterCustomerId() As String
    Property SplitAttentionSubcustomerId() As Integer
    Property SplitAttentionLabelName() As String
    Property SplitCustomerAddressId() As Long
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long

		''' <summary>
		''' SplitAttentionFormattedAddress is declared after ConcurrencyId, apart from the other
		''' split attention members.
		''' </summary>
		Property SplitAttentionFormattedAddress() As String
	End Interface


	''' <summary>
	''' Defines the collection of customer dues split objects. The user can select, add, and remove individual customer
	''' dues split objects.
	''' </summary>
	Public Interface IUserDefinedCustomerDuesSplits
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an customer dues split object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for customer dues split object that is returned.</param>
    ''' <value>customer dues split</value>
    ''' <returns>customer dues split at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerDuesSplit
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new customer dues split object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created customer dues split object.</returns>
    Function CreateNew() As IUserDefinedCustomerDuesSplit

    ''' <summary>
    ''' Creates a new customer dues split object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added customer dues split object.</returns>
    Function AddNew() As IUserDefinedCustomerDuesSplit

    ''' <summary>
    ''' Adds customer dues split object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added customer dues split</returns>
    Function Add(ByVal Item As IUserDefinedCustomerDuesSplit) As Integer

    ''' <summary>
    ''' Removes customer dues split object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCustomerDuesSplit)

    ''' <summary>
    ''' Retrieves the initial collection of customer dues splits
    ''' </summary>
    Sub Fill(ByVal OwnerMasterCustomerId As String, _
             ByVal OwnerSubcustomerId As Integer, _
             ByVal SplitMasterCustomerId As String, _
             ByVal SplitSubcustomerId As Integer, _
             ByVal StartDate As DateTime)
#End Region

  End Interface
End Namespace
