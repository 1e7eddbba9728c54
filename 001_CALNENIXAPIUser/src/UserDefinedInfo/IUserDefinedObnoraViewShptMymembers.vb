' Read-only row joining a customer's organization and site with a user by MilerelUserId, UserName
' and NetworkUserId, plus a Subsidiary, all as Strings.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptMymembers
	Inherits IBusinessObject

    ReadOnly Property CustomerId() As String
    ReadOnly Property Organization() As String
    ReadOnly Property SiteCollection() As String
    ReadOnly Property SiteUrl() As String
    ReadOnly Property MilerelUserId() As String
    ReadOnly Property UserName() As String
    ReadOnly Property NetworkUserId() As String
    ReadOnly Property Subsidiary() As String

End Interface

End Namespace
