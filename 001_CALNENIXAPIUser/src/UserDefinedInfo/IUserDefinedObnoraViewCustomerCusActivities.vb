' Read-only activity row for a customer, with text, topic, subject and a Boolean ResolvedFlag.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCustomerCusactivities
	Inherits IBusinessObject

    ReadOnly Property MasterCustomerId() As String
    ReadOnly Property SubcustomerId() As Decimal
    ReadOnly Property Customer() As String
    ReadOnly Property CustomerActivityId() As Decimal
    ReadOnly Property ActivityText() As String
    ReadOnly Property Topic() As String
    ReadOnly Property [Subject]() As String
    ''' <summary>
    ''' ActivityDate is a String, not a DateTime, so date comparisons need parsing first.
    ''' </summary>
    ReadOnly Property ActivityDate() As String
    ReadOnly Property ResolvedFlag() As Boolean

End Interface

End Namespace
