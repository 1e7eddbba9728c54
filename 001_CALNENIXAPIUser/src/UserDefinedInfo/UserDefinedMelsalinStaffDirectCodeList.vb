' Declares a staff row that ties a user id to a project type over a begin date and an end date,
' and a typed list whose Fill loads by those same user id and project type Strings.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedMelsalinStaffDirectCode
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property UserId() As String 	
	Property ProjectType() As String 	
	''' <summary>
	''' BeginDate and EndDate are non-nullable Date values, so assigning Nothing to one stores
	''' Date's default value rather than a null.
	''' </summary>
	Property BeginDate() As Date 	
	Property EndDate() As Date 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	
End Interface
Partial Public Interface IUserDefinedMelsalinStaffDirectCodes
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinStaffDirectCode 
    Function CreateNew() As IUserDefinedMelsalinStaffDirectCode 
    Function AddNew() As IUserDefinedMelsalinStaffDirectCode 
    Shadows Function Add (ByVal Item As IUserDefinedMelsalinStaffDirectCode ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinStaffDirectCode )
    Overloads Sub Fill(ByVal UserId As String, ByVal ProjectType As String)
End Interface
End Namespace
