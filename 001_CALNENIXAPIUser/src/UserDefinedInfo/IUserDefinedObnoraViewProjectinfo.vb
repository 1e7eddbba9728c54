' Read-only project row with main and membership-threshold customers, a status, and hour and
' billing totals.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewProjectinfo
	Inherits IBusinessObject

    ReadOnly Property ProjectId() As Long
    ReadOnly Property ProjectCode() As String
    ReadOnly Property ProjectDescription() As String
    ReadOnly Property MainMasterCustomerId() As String
    ReadOnly Property MainCustomerName() As String
    ReadOnly Property MembershipThresholdMasterCustomerId() As String
    ReadOnly Property MembershipThresholdName() As String
    ''' <summary>
    ''' BillableYn and Currentmembershipproject are Strings rather than Booleans.
    ''' </summary>
    ReadOnly Property BillableYn() As String
    ReadOnly Property Currentmembershipproject() As String
    ReadOnly Property ProjectStatus() As String
    ''' <summary>
    ''' TotalMembershipHours and TotalBilled are Decimal, while FreeHours, HoursBelowThreshold and
    ''' BillableHours are Integer, so sums across them mix types.
    ''' </summary>
    ReadOnly Property TotalMembershipHours() As Decimal
    ReadOnly Property FreeHours() As Integer
    ReadOnly Property HoursBelowThreshold() As Integer
    ReadOnly Property BillableHours() As Integer
    ReadOnly Property TotalBilled() As Decimal
    

End Interface

End Namespace
