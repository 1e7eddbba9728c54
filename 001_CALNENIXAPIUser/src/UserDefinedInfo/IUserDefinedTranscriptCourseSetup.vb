' Declares a course setup row with read-write properties and a typed list that loads such rows
' through a seven-argument Fill. The list's Add and Remove take this row type, and when the list
' is used through this interface they hide the base collection's members of the same name.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedTranscriptCourseSetup
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property OrganizationId() As String 	
	Property OrganizationUnitId() As String 	
	Property CourseCode() As String 	
	Property SetupId() As Long 	
	Property RequirementCode() As CALNENIX.API.Core.ICode 	
	Property RequirementCodeString() As String 	
	Property RequirementSubcode() As CALNENIX.API.Core.ICode 	
	Property RequirementSubcodeString() As String 	
	Property StartDate() As Date 	
	Property EndDate() As Date 	
	Property Comments() As String 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	Property FacilityMasterCustomer() As String 	
	Property FacilitySubcustomer() As Integer 	
	
End Interface
Partial Public Interface IUserDefinedTranscriptCourseSetupList
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedTranscriptCourseSetup 
    Function CreateNew() As IUserDefinedTranscriptCourseSetup 
    Function AddNew() As IUserDefinedTranscriptCourseSetup 
    Shadows Function Add (ByVal Item As IUserDefinedTranscriptCourseSetup ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedTranscriptCourseSetup )
    ''' <summary>
    ''' The argument order differs from the property order, because the facility pair comes before
    ''' CourseCode. RequirementCode is taken as a String here, not as an ICode. Five of the seven
    ''' arguments are Strings, so a misplaced argument still compiles.
    ''' </summary>
    Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal FacilityMasterCustomer As String, ByVal FacilitySubcustomer As Integer, ByVal CourseCode As String, ByVal SetupId As Long, ByVal RequirementCode As String)
End Interface
End Namespace
