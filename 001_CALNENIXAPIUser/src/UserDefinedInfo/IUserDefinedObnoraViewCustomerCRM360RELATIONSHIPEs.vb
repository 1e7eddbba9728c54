' Collection of IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs rows; the item name and this
' collection's name differ by a single letter, so check which one a declaration needs.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPEs
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs
    Function CreateNew() As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs
    Overloads Function AddNew() As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs)
    ''' <summary>
    ''' Fill takes five Strings in the item's property order, leaving out the two name fields, so
    ''' swapped arguments still compile.
    ''' </summary>
    Overloads Sub Fill(ByVal RelatedCustomerId As String, ByVal ThisCustomerId As String, ByVal RelationshipType As String, ByVal Role As String, ByVal Reciprocal As String)

End Interface

End Namespace
