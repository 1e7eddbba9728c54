' Read-only row pairing two customers, each as an id and a name, with RelationshipType, Role and
' Reciprocal; every property is a String.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCustomerCRM360RELATIONSHIPs
	Inherits IBusinessObject

    ReadOnly Property RelatedCustomerId() As String
    ReadOnly Property RelatedName() As String
    ReadOnly Property ThisCustomerId() As String
    ReadOnly Property ThisName() As String
    ReadOnly Property RelationshipType() As String
    ReadOnly Property Role() As String
    ReadOnly Property Reciprocal() As String

End Interface

End Namespace
