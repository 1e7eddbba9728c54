' Links a course setup, identified by organization, unit, course code and SetupId, to one facility
' master customer and subcustomer. It also declares a typed list whose Fill takes all six of those
' values in the order the properties are declared.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedTranscriptCourseSetupFacilities
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property OrganizationId() As String 	
	Property OrganizationUnitId() As String 	
	Property CourseCode() As String 	
	Property SetupId() As Long 	
	''' <summary>
	''' FacilityMasterCustomer and FacilitySubcustomer match the pair with the same names and types
	''' on IUserDefinedTranscriptCourseSetup.
	''' </summary>
	Property FacilityMasterCustomer() As String 	
	Property FacilitySubcustomer() As Integer 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	
End Interface
Partial Public Interface IUserDefinedTranscriptCourseSetupFacilitiees
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedTranscriptCourseSetupFacilities 
    Function CreateNew() As IUserDefinedTranscriptCourseSetupFacilities 
    Function AddNew() As IUserDefinedTranscriptCourseSetupFacilities 
    Shadows Function Add (ByVal Item As IUserDefinedTranscriptCourseSetupFacilities ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedTranscriptCourseSetupFacilities )
    ''' <summary>
    ''' Four of the six arguments are Strings, so a swap among them still compiles.
    ''' </summary>
    Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal CourseCode As String, ByVal SetupId As Long, ByVal FacilityMasterCustomer As String, ByVal FacilitySubcustomer As Integer)
End Interface
End Namespace
