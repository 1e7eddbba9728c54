' Declares a relationship code row with a description, a Required flag and a SortOrder, and a
' typed list whose Fill loads by relationship code only.
Option Strict Off
Imports System


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedWebApplicationRelationship
	Inherits CALNENIX.API.Core.IBusinessObject
	'Property declarations 
	Property RelationshipCode() As String 	
	Property Description() As String 	
	Property Required() As Boolean 	
	''' <summary>
	''' SortOrder is a plain Integer, and nothing in this interface sorts by it, so a caller that
	''' wants rows in that order must sort them itself.
	''' </summary>
	Property SortOrder() As Integer 	
	Property AddedBy() As String 	
	Property AddedOn() As Date 	
	Property ChangedBy() As String 	
	Property ChangedOn() As Date 	
	Property ConcurrencyId() As Long 
	
End Interface
Partial Public Interface IUserDefinedWebApplicationRelationships
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebApplicationRelationship 
    Function CreateNew() As IUserDefinedWebApplicationRelationship 
    Function AddNew() As IUserDefinedWebApplicationRelationship 
    Shadows Function Add (ByVal Item As IUserDefinedWebApplicationRelationship ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedWebApplicationRelationship )
    ''' <summary>
    ''' Fill takes only RelationshipCode as a String, unlike the multi-key Fill on most of the
    ''' sibling lists.
    ''' </summary>
    Overloads Sub Fill(ByVal RelationshipCode As String)
End Interface
End Namespace
