' Read-only row that joins a customer, an audit with its staff, a plan and a contact, plus result
' and auditing fields; IUserDefinedObnoraViewPelvinexStaffauditinfo holds the same fields except
' CustomerSubcustomerId.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexCustomerauditinfo
	Inherits IBusinessObject

    ReadOnly Property CustomerMasterCustomerId() As String
    ReadOnly Property CustomerSubcustomerId() As Integer
    ReadOnly Property CustomerName() As String
    ReadOnly Property AuditStaffId() As String
    ReadOnly Property AuditStaffName() As String
    ReadOnly Property AuditId() As Long
    ReadOnly Property PlanId() As Long
    ReadOnly Property PlanDescription() As String
    ''' <summary>
    ''' PlanMonth and PlanYear are Strings, so ordering by period needs parsing.
    ''' </summary>
    ReadOnly Property PlanMonth() As String
    ReadOnly Property PlanYear() As String
    ReadOnly Property ContactMasterCustomerId() As String
    ReadOnly Property ContactName() As String
    ReadOnly Property ContactFormattedAddress() As String
    ReadOnly Property PlanStaffName() As String
    ReadOnly Property TotalPrice() As Decimal
    ''' <summary>
    ''' DateReceived and DateResult are DateTime values, unlike the String plan period.
    ''' </summary>
    ReadOnly Property DateReceived() As DateTime
    ReadOnly Property LocationName() As String
    ReadOnly Property ComplianceOfficer() As String
    ReadOnly Property Result() As String
    ReadOnly Property DateResult() As DateTime
    ReadOnly Property AuditingAuth() As String

End Interface

End Namespace
