Namespace UserDefinedInfo

  ''' <summary>
  ''' Defines the read-only properties of a company contact view row, identifying the organization,
  ''' its parent and the contact.
  ''' </summary>
  Public Interface IUserDefinedCompanyContactsView
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' Every member is ReadOnly, so callers cannot set any value of a view row through this
    ''' interface.
    ''' </summary>
    ReadOnly Property OrganizationMasterCustomerId() As String
    ''' <summary>
    ''' Subcustomer IDs here are Decimal, while the hierarchy view and the customer update records
    ''' use Integer. Convert explicitly when passing one to the other.
    ''' </summary>
    ReadOnly Property OrganizationSubcustomerId() As Decimal
    ReadOnly Property ParentMasterCustomerId() As String
    ReadOnly Property ParentSubcustomerId() As Decimal
    ''' <summary>
    ''' NonmemberSubscription and ContactType are plain Strings, not code objects. ContactType is
    ''' also a Fill argument, placed between the organization and contact keys.
    ''' </summary>
    ReadOnly Property NonmemberSubscription() As String
    ReadOnly Property ContactType() As String
    ReadOnly Property ContactMasterCustomerId() As String
    ReadOnly Property ContactSubcustomerId() As Decimal
    ''' <summary>
    ''' BeginDate is a Date value type and is not among the Fill arguments.
    ''' </summary>
    ReadOnly Property BeginDate() As Date

  End Interface


  ''' <summary>
  ''' Defines the collection of CompanyContacts objects. The user can select, add, and remove individual CompanyContacts objects.
  ''' </summary>
  Public Interface IUserDefinedCompanyContactsViewList
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an CompanyContacts object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for CompanyContacts object that is returned.</param>
    ''' <value>CompanyContacts</value>
    ''' <returns>CompanyContacts at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCompanyContactsView
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new CompanyContacts object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created CompanyContacts object.</returns>
    Function CreateNew() As IUserDefinedCompanyContactsView

    ''' <summary>
    ''' Creates a new CompanyContacts object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added CompanyContacts object.</returns>
    Function AddNew() As IUserDefinedCompanyContactsView

    ''' <summary>
    ''' Adds CompanyContacts object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added CompanyContacts</returns>
    Function Add(ByVal Item As IUserDefinedCompanyContactsView) As Integer

    ''' <summary>
    ''' Removes CompanyContacts object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCompanyContactsView)

    ''' <summary>
    ''' Retrieves the initial collection of CompanyContacts
    ''' </summary>
    Sub Fill(ByVal OrganizationMasterCustomerId As String, _
        ByVal OrganizationSubcustomerId As Decimal, _
        ByVal ContactType As String, _
        ByVal ContactMasterCustomerId As String, _
        ByVal ContactSubcustomerId As Decimal)

#End Region

  End Interface
End Namespace
