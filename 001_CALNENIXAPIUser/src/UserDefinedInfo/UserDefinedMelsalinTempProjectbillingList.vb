' Carries a wide billing row that copies project, bill-to, attention, order and time slip details
' along with hours, rates and flags, and a typed list that loads rows by run, time slip and
' project. RunId is a String here and on the temp project order and total rows, and each of those
' lists' Fill takes it as the first argument.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedMelsalinTempProjectbilling
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property RunId() As String 	
	Property TimeSlipId() As Long 	
	Property ProjectId() As Long 	
	Property ProjectCustomerId() As String 	
	Property ProjectName() As String 	
	Property ProjectAddress1() As String 	
	Property ProjectAddress2() As String 	
	Property ProjectCityStateZip() As String 	
	Property BillCustomerId() As String 	
	Property BillName() As String 	
	Property BillAddress1() As String 	
	Property BillAddress2() As String 	
	Property BillCityStateZip() As String 	
	Property AttnCustomerId() As String 	
	Property AttnName() As String 	
	Property ProjectCode() As String 	
	Property ProjectType() As String 	
	Property ProjectDescription() As String 	
	Property ProjectStatus() As String 	
	Property ProjectStartDate() As Date 	
	Property ProjectEndDate() As Date 	
	Property ProjectOwner() As String 	
	''' <summary>
	''' RMAThreshold is a Long while every hour and amount field below is a Decimal, so comparing it
	''' with ReportedHours or BillableHours widens it to Decimal.
	''' </summary>
	Property RMAThreshold() As Long 	
	Property BilledOrderNumber() As String 	
	''' <summary>
	''' BilledOrderLine is a Decimal, the same type as OrderLineNumber on
	''' IUserDefinedMelsalinTempProjectorder and IUserDefinedUnpaidOrders.
	''' </summary>
	Property BilledOrderLine() As Decimal 	
	Property OrderDate() As Date 	
	Property TimeSlipCustomerId() As String 	
	Property TimeSlipName() As String 	
	Property TimeSlipDate() As Date 	
	Property TimeSlipDescription() As String 	
	Property PrivilegedInfo() As String 	
	Property TimeSlipContact() As String 	
	Property ReportedHours() As Decimal 	
	Property BillableHours() As Decimal 	
	Property RateUsed() As Decimal 	
	Property ExtendedRate() As Decimal 	
	Property StaffRole() As String 	
	Property StaffName() As String 	
	Property Category() As String 	
	Property RMAUsedFlag() As Boolean 	
	Property BilledFlag() As Boolean 	
	Property CrossoverFlag() As Boolean 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	
End Interface
Partial Public Interface IUserDefinedMelsalinTempProjectbillings
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinTempProjectbilling 
    Function CreateNew() As IUserDefinedMelsalinTempProjectbilling 
    Function AddNew() As IUserDefinedMelsalinTempProjectbilling 
    Shadows Function Add (ByVal Item As IUserDefinedMelsalinTempProjectbilling ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinTempProjectbilling )
    ''' <summary>
    ''' TimeSlipId and ProjectId are both Long, so passing them in swapped order compiles without
    ''' complaint.
    ''' </summary>
    Overloads Sub Fill(ByVal RunId As String, ByVal TimeSlipId As Long, ByVal ProjectId As Long)
End Interface
End Namespace
