' Read-only row with the same five String properties, in the same order, as
' IUserDefinedObnoraViewShptCheckquicklinks.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptGetquicklinks
	Inherits IBusinessObject

    ReadOnly Property MilerelUserId() As String
    ReadOnly Property NetworkUserId() As String
    ReadOnly Property StaffName() As String
    ReadOnly Property CustomerId() As String
    ReadOnly Property CustomerName() As String

End Interface

End Namespace
