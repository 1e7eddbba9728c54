' Declares a temporary order row keyed by run id, order number and a Decimal order line, and a
' typed list whose Fill takes those three values in that order, with typed Add and Remove
' shadowing the base collection's.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedMelsalinTempProjectorder
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property RunId() As String 	
	Property OrderNumber() As String 	
	Property OrderLineNumber() As Decimal 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	''' <summary>
	''' ProjectId is declared after ConcurrencyId and is not a Fill argument, so this list offers no
	''' load by project.
	''' </summary>
	Property ProjectId() As Long 	
	
End Interface
Partial Public Interface IUserDefinedMelsalinTempProjectorders
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinTempProjectorder 
    Function CreateNew() As IUserDefinedMelsalinTempProjectorder 
    Function AddNew() As IUserDefinedMelsalinTempProjectorder 
    Shadows Function Add (ByVal Item As IUserDefinedMelsalinTempProjectorder ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinTempProjectorder )
    Overloads Sub Fill(ByVal RunId As String, ByVal OrderNumber As String, ByVal OrderLineNumber As Decimal)
End Interface
End Namespace
