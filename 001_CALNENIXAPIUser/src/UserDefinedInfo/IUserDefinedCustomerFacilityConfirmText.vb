Namespace UserDefinedInfo
  ''' <summary>
  ''' Defines the properties for the confirmation text of a facility in a language.
	''' </summary>
  ''' <remarks></remarks>
  Public Interface IUserDefinedCustomerFacilityConfirmText
		Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' FacilityMasterCustomer and FacilitySubcustomer drop the Id suffix used elsewhere. They hold
    ''' the String and Integer customer key pair and are the first two Fill arguments.
    ''' </summary>
    Property FacilityMasterCustomer() As String
    Property FacilitySubcustomer() As Integer
    ''' <summary>
    ''' Language, taken as a String, and StartDate complete the Fill arguments after the facility
    ''' key.
    ''' </summary>
    Property Language() As CALNENIX.API.Core.ICode
    Property LanguageString() As String
    Property ConfirmText() As String
    Property StartDate() As Date
    ''' <summary>
    ''' EndDate is a Date value with no null form and is not a Fill argument.
    ''' </summary>
    Property EndDate() As Date
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
  End Interface


  ''' <summary>
  ''' Defines the collection of confirm text objects. The user can select, add, and remove individual confirm text objects.
  ''' </summary>
  Public Interface IUserDefinedCustomerFacilityConfirmTextList
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an confirm text object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for confirm text object that is returned.</param>
    ''' <value>confirm text</value>
    ''' <returns>confirm text at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerFacilityConfirmText
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new confirm text object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created confirm text object.</returns>
    Function CreateNew() As IUserDefinedCustomerFacilityConfirmText

    ''' <summary>
    ''' Creates a new confirm text object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added confirm text object.</returns>
    Function AddNew() As IUserDefinedCustomerFacilityConfirmText

    ''' <summary>
    ''' Adds confirm text object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added confirm text</returns>
    Function Add(ByVal Item As IUserDefinedCustomerFacilityConfirmText) As Integer

    ''' <summary>
    ''' Removes confirm text object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCustomerFacilityConfirmText)

    ''' <summary>
    ''' Retrieves the initial collection of confirm text
    ''' </summary>
    Sub Fill(ByVal FacilityMasterCustomer As String, _
             ByVal FacilitySubcustomer As Integer, _
             ByVal Language As String, _
             ByVal StartDate As Date)

#End Region

  End Interface
End Namespace
