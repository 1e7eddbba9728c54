' Declares a person row under a customer, identified by CustomerId and PeopleId, with contact
' details, a RolesConcat String and three Boolean flags, and a typed list whose Fill loads by
' those two ids.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedWebApplicationPeople
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
    Property CustomerId() As Long
    Property PeopleId() As Long
    Property Name() As String
    Property Title() As String
    Property Email() As String
    Property Phone() As String
    ''' <summary>
    ''' RolesConcat is a single String rather than a collection, so any split into separate roles
    ''' has to happen outside this interface.
    ''' </summary>
    Property RolesConcat() As String
    Property ServicesFlag() As Boolean
    Property WebsiteFlag() As Boolean
    Property SurveyFlag() As Boolean
    Property AddedBy() As String
    Property AddedOn() As Date
    Property ChangedBy() As String
    Property ChangedOn() As Date
    Property ConcurrencyId() As Long
	
End Interface
Partial Public Interface IUserDefinedWebApplicationPeoples
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationPeople 
    Function CreateNew() As IUserDefinedWebApplicationPeople 
    Function AddNew() As IUserDefinedWebApplicationPeople 
    Shadows Function Add (ByVal Item As IUserDefinedWebApplicationPeople ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedWebApplicationPeople )
    ''' <summary>
    ''' Both arguments are Long, so passing them in swapped order still compiles.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerId As Long, ByVal PeopleId As Long)
End Interface
End Namespace
