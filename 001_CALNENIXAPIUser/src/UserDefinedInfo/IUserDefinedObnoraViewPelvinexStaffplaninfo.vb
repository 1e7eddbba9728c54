' Read-only row tying a staff member to a plan location and to its customer and contact, with a
' TotalPrice.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexStaffplaninfo
	Inherits IBusinessObject

    ReadOnly Property StaffId() As String
    ReadOnly Property StaffName() As String
    ''' <summary>
    ''' PlanId, LocationId and CustomerSubcustomerId are Decimal here, whereas
    ''' IUserDefinedObnoraViewPelvinexPlanlocations types PlanId and LocationId as Long.
    ''' </summary>
    ReadOnly Property PlanId() As Decimal
    ReadOnly Property LocationId() As Decimal
    ReadOnly Property Type() As String
    ReadOnly Property LocationName() As String
    ReadOnly Property CustomerMasterCustomerId() As String
    ReadOnly Property CustomerSubcustomerId() As Decimal
    ReadOnly Property CustomerName() As String
    ReadOnly Property ContactMasterCustomerId() As String
    ReadOnly Property ContactName() As String
    ReadOnly Property ContactFormattedAddress() As String
    ReadOnly Property TotalPrice() As Decimal


End Interface

End Namespace
