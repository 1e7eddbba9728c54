' Declares a union membership row under a customer, keyed by CustomerId, union name and local
' number, with city and state, and a typed list whose Fill takes those three key values.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedWebApplicationUnion
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property CustomerId() As Long 	
	Property UnionName() As String 	
	''' <summary>
	''' LocalNumber is a String, so values with leading zeros or letters keep their exact text.
	''' </summary>
	Property LocalNumber() As String 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
    ''' <summary>
    ''' City and State are declared after ConcurrencyId and are not Fill arguments.
    ''' </summary>
    Property City() As String
    Property State() As String
End Interface
Partial Public Interface IUserDefinedWebApplicationUnions
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationUnion 
    Function CreateNew() As IUserDefinedWebApplicationUnion 
    Function AddNew() As IUserDefinedWebApplicationUnion 
    Shadows Function Add (ByVal Item As IUserDefinedWebApplicationUnion ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedWebApplicationUnion )
    Overloads Sub Fill(ByVal CustomerId As Long, ByVal UnionName As String, ByVal LocalNumber As String)
End Interface
End Namespace
