' Holds a per-run project totals row with prior, current and overall hour and invoice figures plus
' estimates, all as Decimal, and a typed list that loads rows by run id and project id. The row
' declares properties only and no methods, so every figure must be set by whoever fills it.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedMelsalinTempProjecttotal
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property RunId() As String 	
	''' <summary>
	''' The fields come in Prior, Current and Total groups, and nothing in the interface enforces
	''' that a Total equals its Prior plus its Current counterpart.
	''' </summary>
	Property ProjectPriorHoursBilled() As Decimal 	
	Property ProjectPriorRMAHours() As Decimal 	
	Property ProjectPriorInvoiced() As Decimal 	
	Property ProjectCurrentHours() As Decimal 	
	Property ProjectCurrentFreeHours() As Decimal 	
	Property ProjectCurrentRMAHours() As Decimal 	
	Property ProjectCurrentBillHours() As Decimal 	
	Property ProjectCurrentInvoiced() As Decimal 	
	Property ProjectCurrentAdjusted() As Decimal 	
	Property ProjectCurrentGross() As Decimal 	
	Property ProjectTotalBilledHours() As Decimal 	
	Property ProjectTotalRMAHours() As Decimal 	
	Property ProjectTotalInvoiced() As Decimal 	
	Property ProjectTotalHours() As Decimal 	
	Property EstimatedDollars() As Decimal 	
	Property EstimatedHours() As Decimal 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	''' <summary>
	''' ProjectId sits last among the properties, yet it is the second Fill argument.
	''' </summary>
	Property ProjectId() As Long 	
	
End Interface
Partial Public Interface IUserDefinedMelsalinTempProjecttotals
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinTempProjecttotal 
    Function CreateNew() As IUserDefinedMelsalinTempProjecttotal 
    Function AddNew() As IUserDefinedMelsalinTempProjecttotal 
    Shadows Function Add (ByVal Item As IUserDefinedMelsalinTempProjecttotal ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinTempProjecttotal )
    Overloads Sub Fill(ByVal RunId As String, ByVal ProjectId As Long)
End Interface
End Namespace
