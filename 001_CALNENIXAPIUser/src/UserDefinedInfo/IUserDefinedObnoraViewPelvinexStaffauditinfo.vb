' Read-only audit row carrying AuditStaffId, AuditId and PlanId with plan, customer, contact and
' result fields; it matches IUserDefinedObnoraViewPelvinexCustomerauditinfo except that it has no
' CustomerSubcustomerId.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexStaffauditinfo
	Inherits IBusinessObject

    ReadOnly Property AuditStaffId() As String
    ReadOnly Property AuditStaffName() As String
    ReadOnly Property AuditId() As Long
    ReadOnly Property PlanId() As Long
    ReadOnly Property PlanDescription() As String
    ReadOnly Property PlanMonth() As String
    ReadOnly Property PlanYear() As String
    ''' <summary>
    ''' No subcustomer id accompanies CustomerMasterCustomerId in this row.
    ''' </summary>
    ReadOnly Property CustomerMasterCustomerId() As String
    ReadOnly Property CustomerName() As String
    ReadOnly Property ContactMasterCustomerId() As String
    ReadOnly Property ContactName() As String
    ReadOnly Property ContactFormattedAddress() As String
    ReadOnly Property PlanStaffName() As String
    ReadOnly Property TotalPrice() As Decimal
    ReadOnly Property DateReceived() As DateTime
    ReadOnly Property LocationName() As String
    ReadOnly Property ComplianceOfficer() As String
    ReadOnly Property Result() As String
    ReadOnly Property DateResult() As DateTime
    ''' <summary>
    ''' AuditingAuth is a String, as is Result, while DateResult is a DateTime.
    ''' </summary>
    ReadOnly Property AuditingAuth() As String
    

End Interface

End Namespace
