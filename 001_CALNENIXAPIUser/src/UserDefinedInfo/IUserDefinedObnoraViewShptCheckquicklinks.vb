' Read-only row pairing a user, by two ids and a staff name, with a customer id and name, all as
' Strings.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptCheckquicklinks
	Inherits IBusinessObject

    ReadOnly Property MilerelUserId() As String
    ReadOnly Property NetworkUserId() As String
    ReadOnly Property StaffName() As String
    ReadOnly Property CustomerId() As String
    ReadOnly Property CustomerName() As String

End Interface

End Namespace
