Namespace UserDefinedInfo

  ''' <summary>
  ''' Defines the read-only properties of a company hierarchy view row, identifying the organization
  ''' and its parent organization.
  ''' </summary>
  Public Interface IUserDefinedCompanyHierarchyView
    Inherits CALNENIX.API.Core.IBusinessObject

    ''' <summary>
    ''' All members are ReadOnly. OrganizationMasterCustomerId and OrganizationSubcustomerId, the
    ''' latter an Integer, are the only two Fill arguments.
    ''' </summary>
    ReadOnly Property OrganizationMasterCustomerId() As String
    ReadOnly Property OrganizationSubcustomerId() As Integer
    ReadOnly Property OrganizationName() As String
    ReadOnly Property OrganizationCustomerClassCode() As String
    ''' <summary>
    ''' ImmedParentMasterCustomerId has no matching subcustomer member, whereas
    ''' ParentMasterCustomerId is paired with ParentSubcustomerId.
    ''' </summary>
    ReadOnly Property ImmedParentMasterCustomerId() As String
    ReadOnly Property ParentMasterCustomerId() As String
    ReadOnly Property ParentSubcustomerId() As Integer
    ReadOnly Property ParentName() As String
    ''' <summary>
    ''' HasParent and IsMultilevel are typed String, not Boolean, so callers compare text values
    ''' rather than test a flag.
    ''' </summary>
    ReadOnly Property HasParent() As String
    ReadOnly Property IsMultilevel() As String
    ReadOnly Property NonmemberSubscription() As String
    ReadOnly Property NonmemberLoc() As String

  End Interface


  ''' <summary>
  ''' Defines the collection of CompanyHierarchy objects. The user can select, add, and remove individual CompanyHierarchy objects.
  ''' </summary>
  Public Interface IUserDefinedCompanyHierarchyViewList
    Inherits CALNENIX.API.Core.IBusinessObjectCollection

#Region " Properties "
    ''' <summary>
    ''' Returns an CompanyHierarchy object by way of the index.
    ''' </summary>
    ''' <param name="nIndex">Index for CompanyHierarchy object that is returned.</param>
    ''' <value>CompanyHierarchy</value>
    ''' <returns>CompanyHierarchy at index nIndex.</returns>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCompanyHierarchyView
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates a new CompanyHierarchy object but does not add it to the collection.
    ''' </summary>
    ''' <returns>Newly created CompanyHierarchy object.</returns>
    Function CreateNew() As IUserDefinedCompanyHierarchyView

    ''' <summary>
    ''' Creates a new CompanyHierarchy object and adds it to the collection.
    ''' </summary>
    ''' <returns>Newly created, added CompanyHierarchy object.</returns>
    Function AddNew() As IUserDefinedCompanyHierarchyView

    ''' <summary>
    ''' Adds CompanyHierarchy object to the collection.
    ''' </summary>
    ''' <param name="Item">Object to add to the collection.</param>
    ''' <returns>Index for added CompanyHierarchy</returns>
    Function Add(ByVal Item As IUserDefinedCompanyHierarchyView) As Integer

    ''' <summary>
    ''' Removes CompanyHierarchy object from the collection.
    ''' </summary>
    ''' <param name="Item">Object to be removed from the collection.</param>
    Sub Remove(ByVal Item As IUserDefinedCompanyHierarchyView)

    ''' <summary>
    ''' Retrieves the initial collection of CompanyHierarchy
    ''' </summary>
    Sub Fill(ByVal OrganizationMasterCustomerId As String, _
        ByVal OrganizationSubcustomerId As Integer)

#End Region

  End Interface
End Namespace
