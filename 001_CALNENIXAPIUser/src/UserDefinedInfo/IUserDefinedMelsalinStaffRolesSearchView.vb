Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedMelsalinStaffRolesSearchView
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
    ReadOnly Property UserId() As String
    ''' <summary>
    ''' AssignedFlag is a String here, unlike the Boolean of the same name on
    ''' IUserDefinedMelsalinStaffProjectRole, so compare it as text.
    ''' </summary>
    ReadOnly Property AssignedFlag() As String

End Interface
Partial Public Interface IUserDefinedMelsalinStaffRolesSearchViewList
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinStaffRolesSearchView
    Function CreateNew() As IUserDefinedMelsalinStaffRolesSearchView
    Function AddNew() As IUserDefinedMelsalinStaffRolesSearchView
    Shadows Function Add(ByVal Item As IUserDefinedMelsalinStaffRolesSearchView) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinStaffRolesSearchView)
    ''' <summary>
    ''' Fill takes UserId alone.
    ''' </summary>
    Overloads Sub Fill(ByVal UserId As String)
End Interface
End Namespace
