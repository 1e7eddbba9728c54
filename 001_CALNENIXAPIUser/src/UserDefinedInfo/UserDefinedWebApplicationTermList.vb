' Declares a terms text row for each application type over a start date and an end date, and a
' typed list whose Fill loads by application type and start date.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedWebApplicationTerm
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property ApplicationType() As String 	
	Property Terms() As String 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 	
	''' <summary>
	''' StartDate and EndDate follow ConcurrencyId in declaration order, and only StartDate is a
	''' Fill argument.
	''' </summary>
	Property StartDate() As Date 	
	Property EndDate() As Date 	
	
End Interface
Partial Public Interface IUserDefinedWebApplicationTerms
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationTerm 
    Function CreateNew() As IUserDefinedWebApplicationTerm 
    Function AddNew() As IUserDefinedWebApplicationTerm 
    Shadows Function Add (ByVal Item As IUserDefinedWebApplicationTerm ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedWebApplicationTerm )
    ''' <summary>
    ''' ApplicationType is a String here, whereas IUserDefinedWebApplicationCustomer declares
    ''' ApplicationType as an ICode with a separate ApplicationTypeString.
    ''' </summary>
    Overloads Sub Fill(ByVal ApplicationType As String, ByVal StartDate As Date)
End Interface
End Namespace
