Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexCustomerplaninfo
	Inherits IBusinessObject

    ReadOnly Property CustomerMasterCustomerId() As String
    ReadOnly Property CustomerSubcustomerId() As Integer
    ReadOnly Property CustomerName() As String
    ReadOnly Property PlanId() As Long
    ReadOnly Property ContactMasterCustomerId() As String
    ReadOnly Property ContactName() As String
    ReadOnly Property ContactFormattedAddress() As String
    ReadOnly Property TotalPrice() As Decimal
    ReadOnly Property StaffName() As String
    ReadOnly Property PlanMonth() As String
    ReadOnly Property PlanYear() As String
    ReadOnly Property PlanDescription() As String
    ReadOnly Property PlanType() As String
    ''' <summary>
    ''' PercentComplete, PlanMonth, PlanYear and PelvinexFirstYear are strings, so numeric checks need
    ''' parsing first; NoEmails is the only Boolean on this row.
    ''' </summary>
    ReadOnly Property PercentComplete() As String
    ReadOnly Property PelvinexFirstYear() As String
    ReadOnly Property NoEmails() As Boolean

End Interface

End Namespace
