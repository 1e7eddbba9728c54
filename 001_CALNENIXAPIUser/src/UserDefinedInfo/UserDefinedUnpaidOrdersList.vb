' Declares an unpaid order row keyed by order number and a Decimal line number, with a cycle date
' range and a subsystem, and a typed list whose Fill loads by order number and line.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedUnpaidOrders
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property OrderNumber() As String 	
	''' <summary>
	''' OrderLineNumber is a Decimal rather than an Integer, so a call that passes an Integer line
	''' number widens it without loss.
	''' </summary>
	Property OrderLineNumber() As Decimal 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	Property CycleBeginDate() As Date 	
	Property CycleEndDate() As Date 	
	Property Subsystem() As String 	
	
End Interface
Partial Public Interface IUserDefinedUnpaidOrderes
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedUnpaidOrders 
    Function CreateNew() As IUserDefinedUnpaidOrders 
    Function AddNew() As IUserDefinedUnpaidOrders 
    Shadows Function Add (ByVal Item As IUserDefinedUnpaidOrders ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedUnpaidOrders )
    Overloads Sub Fill(ByVal OrderNumber As String, ByVal OrderLineNumber As Decimal)
End Interface
End Namespace
