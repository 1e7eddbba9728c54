' Read-only time slip row per customer, with service and activity codes, a user and a
' TimeslipRank.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewShptTimeslipsbymember
	Inherits IBusinessObject

    ReadOnly Property CustomerId() As String
    ReadOnly Property TimeSlipId() As Long
    ''' <summary>
    ''' TimeslipDate and TimeslipHours are Strings, whereas TimeSlipId and TimeslipRank are Long.
    ''' </summary>
    ReadOnly Property TimeslipDate() As String
    ReadOnly Property ServiceCode() As String
    ReadOnly Property ActivityCode() As String
    ReadOnly Property ContactCase() As String
    ReadOnly Property Username() As String
    ReadOnly Property TimeslipHours() As String
    ReadOnly Property TimeslipRank() As Long

End Interface

End Namespace
