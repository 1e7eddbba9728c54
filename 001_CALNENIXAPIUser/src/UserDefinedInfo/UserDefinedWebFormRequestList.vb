Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedWebFormRequest
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property RequestId() As Long 	
	''' <summary>
	''' The contact fields through Comments are plain Strings, so each may be Nothing or empty, and
	''' the type enforces no format.
	''' </summary>
	Property FirstName() As String 	
	Property LastName() As String 	
	Property Organization() As String 	
	Property MailingAddress() As String 	
	Property City() As String 	
	Property State() As String 	
	''' <summary>
	''' Zip as a String keeps leading zeros and separators that a numeric type would drop.
	''' </summary>
	Property Zip() As String 	
	Property Phone() As String 	
	Property Email() As String 	
	Property Comments() As String 	
	''' <summary>
	''' Category is a code object, with CategoryString declared beside it.
	''' </summary>
	Property Category() As CALNENIX.API.Core.ICode 	
	Property CategoryString() As String 	
	Property AddedBy() As String 	
	''' <summary>
	''' AddedOn and ChangedOn are Date, a value type, so an unset value reads as Date's default
	''' rather than Nothing.
	''' </summary>
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	
End Interface
Partial Public Interface IUserDefinedWebFormRequests
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebFormRequest 
    Function CreateNew() As IUserDefinedWebFormRequest 
    Function AddNew() As IUserDefinedWebFormRequest 
    ''' <summary>
    ''' Add and Remove shadow the base collection members, so these typed signatures apply only
    ''' through an IUserDefinedWebFormRequests reference.
    ''' </summary>
    Shadows Function Add (ByVal Item As IUserDefinedWebFormRequest ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedWebFormRequest )
    ''' <summary>
    ''' Fill takes RequestId alone.
    ''' </summary>
    Overloads Sub Fill(ByVal RequestId As Long)
End Interface
End Namespace
