' Declares a course confirmation text row for an organization unit, course and language over a
' date range, and a typed list whose Fill loads by those keys plus a start date.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedTranscriptCourseConfirmText
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property OrganizationId() As String 	
	Property OrganizationUnitId() As String 	
	Property CourseCode() As String 	
	''' <summary>
	''' Language and Category are each declared as an ICode and also as a String property, but Fill
	''' below takes Language only as a String.
	''' </summary>
	Property Language() As CALNENIX.API.Core.ICode 	
	Property LanguageString() As String 	
	Property ConfirmText() As String 	
	Property StartDate() As Date 	
	Property EndDate() As Date 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	Property Category() As CALNENIX.API.Core.ICode 	
	Property CategoryString() As String 	
	
End Interface
Partial Public Interface IUserDefinedTranscriptCourseConfirmTextList
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedTranscriptCourseConfirmText 
    Function CreateNew() As IUserDefinedTranscriptCourseConfirmText 
    Function AddNew() As IUserDefinedTranscriptCourseConfirmText 
    Shadows Function Add (ByVal Item As IUserDefinedTranscriptCourseConfirmText ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedTranscriptCourseConfirmText )
    ''' <summary>
    ''' StartDate is a Fill argument and EndDate is not, so only the start of the range is part of
    ''' the load arguments; Category is not a Fill argument at all.
    ''' </summary>
    Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal Language As String, ByVal StartDate As Date)
End Interface
End Namespace
