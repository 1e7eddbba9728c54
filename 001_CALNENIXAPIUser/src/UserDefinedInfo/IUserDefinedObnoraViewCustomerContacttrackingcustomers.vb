' Read-only row tied to one CustomerActivityId, with individual and organization identifiers.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCustomerContacttrackingcustomers
	Inherits IBusinessObject

    ReadOnly Property CustomerActivityId() As Long
    ReadOnly Property IndMasterCustomerId() As String
    ReadOnly Property Individual() As String
    ReadOnly Property OrganizationMasterCustomerId() As String
    ''' <summary>
    ''' OrganizationSubcustomerId is a String here, unlike the Integer or Decimal subcustomer ids
    ''' elsewhere in this namespace.
    ''' </summary>
    ReadOnly Property OrganizationSubcustomerId() As String
    ReadOnly Property OppOwner() As String

End Interface

End Namespace
