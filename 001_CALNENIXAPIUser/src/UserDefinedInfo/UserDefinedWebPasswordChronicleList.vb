' Declares a row keyed by master customer id, subcustomer id, username and ChronicleId, and a
' typed list whose Fill takes all four keys in that order. The row itself declares no password or
' hash property.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedWebPasswordChronicle
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property MasterCustomerId() As String 	
	''' <summary>
	''' The customer key is split into a String master id and an Integer subcustomer, the same split
	''' that FacilityMasterCustomer and FacilitySubcustomer use on the transcript rows.
	''' </summary>
	Property SubcustomerId() As Integer 	
	Property Username() As String 	
	Property ChronicleId() As Long 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	
End Interface
Partial Public Interface IUserDefinedWebPasswordChronicles
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebPasswordChronicle 
    Function CreateNew() As IUserDefinedWebPasswordChronicle 
    Function AddNew() As IUserDefinedWebPasswordChronicle 
    Shadows Function Add (ByVal Item As IUserDefinedWebPasswordChronicle ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedWebPasswordChronicle )
    Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal Username As String, ByVal ChronicleId As Long)
End Interface
End Namespace
