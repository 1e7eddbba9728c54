' Declares a sponsor record that holds first and last name, email, MasterCustomerId with
' SubcustomerId, audit stamps and a ConcurrencyId. Its SeqNumber is also the one parameter of the
' collection's Fill.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSponsorInformation
Inherits IBusinessObject
	Property SeqNumber As Long
	Property FirstName As String
	Property LastName As String
	Property EmailAddress As String
	Property MasterCustomerId As String
	Property SubcustomerId As Integer
	Property AddedBy As String
	Property AddedOn As DateTime
	Property ChangedBy As String
	Property ChangedOn As DateTime
	Property ConcurrencyId As Long
End Interface

End Namespace
