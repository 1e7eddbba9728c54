' Declares a row type whose properties all have getters only, so callers can read these staff role
' rows but cannot change them through this interface, and a typed list whose Fill loads rows by
' user id and code.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedMelsalinViewStaffRoles
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	ReadOnly Property UserId() As String
	ReadOnly Property UserName() As String
	ReadOnly Property Code() As String
	ReadOnly Property Description() As String
	ReadOnly Property Option1() As String
	ReadOnly Property Option2() As String
	ReadOnly Property Option3() As String
	ReadOnly Property Option4() As String
	ReadOnly Property Option5() As String
	ReadOnly Property Option6() As String
	ReadOnly Property RoleAssigned() As Boolean
	
End Interface
Partial Public Interface IUserDefinedMelsalinViewStaffRolesList
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinViewStaffRoles 
    Function CreateNew() As IUserDefinedMelsalinViewStaffRoles 
    Function AddNew() As IUserDefinedMelsalinViewStaffRoles 
    Shadows Function Add (ByVal Item As IUserDefinedMelsalinViewStaffRoles ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinViewStaffRoles )
    ''' <summary>
    ''' Both arguments are Strings passed by position, so swapping UserId and Code still compiles.
    ''' </summary>
    Overloads Sub Fill(ByVal UserId As String, ByVal Code As String)
End Interface
End Namespace
