' Declares a staff role row with a Boolean AssignedFlag, and a typed list that loads rows through
' Fill by user id and role code, with typed Add and Remove shadowing the base collection's.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedMelsalinStaffProjectRole
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property UserId() As String 	
	Property RoleCode() As String 	
	''' <summary>
	''' This is a writable Boolean, while IUserDefinedMelsalinViewStaffRoles has a read-only Boolean
	''' named RoleAssigned instead.
	''' </summary>
	Property AssignedFlag() As Boolean 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	
End Interface
Partial Public Interface IUserDefinedMelsalinStaffProjectRoles
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinStaffProjectRole 
    Function CreateNew() As IUserDefinedMelsalinStaffProjectRole 
    Function AddNew() As IUserDefinedMelsalinStaffProjectRole 
    Shadows Function Add (ByVal Item As IUserDefinedMelsalinStaffProjectRole ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinStaffProjectRole )
    Overloads Sub Fill(ByVal UserId As String, ByVal RoleCode As String)
End Interface
End Namespace
