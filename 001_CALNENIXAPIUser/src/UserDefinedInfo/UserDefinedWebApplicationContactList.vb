' Holds a contact row attached to a numeric customer id and a contact type, with name, title,
' email, phone and three Boolean flags, and a typed list whose Fill loads by customer id and
' contact type.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedWebApplicationContact
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property CustomerId() As Long 	
	Property ContactType() As String 	
	Property Name() As String 	
	Property Title() As String 	
	Property Email() As String 	
	Property Phone() As String 	
	''' <summary>
	''' ServicesFlag, WebsiteFlag and SurveyFlag also appear on IUserDefinedWebApplicationPeople
	''' with the same types.
	''' </summary>
	Property ServicesFlag() As Boolean 	
	Property WebsiteFlag() As Boolean 	
	Property SurveyFlag() As Boolean 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	
End Interface
Partial Public Interface IUserDefinedWebApplicationContacts
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationContact 
    Function CreateNew() As IUserDefinedWebApplicationContact 
    Function AddNew() As IUserDefinedWebApplicationContact 
    Shadows Function Add (ByVal Item As IUserDefinedWebApplicationContact ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedWebApplicationContact )
    ''' <summary>
    ''' CustomerId is a Long here, unlike the String customer ids on the Melsalin and web password
    ''' rows.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerId As Long, ByVal ContactType As String)
End Interface
End Namespace
