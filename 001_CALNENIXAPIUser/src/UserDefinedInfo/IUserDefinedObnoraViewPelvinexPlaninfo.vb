' Read-only plan row with customer, contact, price, staff and progress fields; it overlaps
' IUserDefinedObnoraViewPelvinexCustomerplaninfo but adds LocationCount and PreassignedStaff and
' lacks PlanMonth, PlanYear and PlanType.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexPlaninfo
	Inherits IBusinessObject

    ReadOnly Property PlanId() As Long
    ReadOnly Property PlanDescription() As String
    ReadOnly Property CustomerMasterCustomerId() As String
    ReadOnly Property CustomerSubcustomerId() As Integer
    ReadOnly Property CustomerName() As String
    ReadOnly Property ContactMasterCustomerId() As String
    ReadOnly Property ContactName() As String
    ReadOnly Property ContactFormattedAddress() As String
    ReadOnly Property TotalPrice() As Decimal
    ReadOnly Property StaffName() As String
    ''' <summary>
    ''' PercentComplete and PelvinexFirstYear are Strings, so arithmetic on them needs parsing.
    ''' </summary>
    ReadOnly Property PercentComplete() As String
    ReadOnly Property LocationCount() As Integer
    ReadOnly Property PelvinexFirstYear() As String
    ReadOnly Property NoEmails() As Boolean
    ReadOnly Property PreassignedStaff() As String
    

End Interface

End Namespace
