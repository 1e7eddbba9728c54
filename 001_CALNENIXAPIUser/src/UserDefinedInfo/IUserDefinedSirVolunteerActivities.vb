' Declares a typed collection contract over IBusinessObjectCollection for
' IUserDefinedSirVolunteerActivity items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirVolunteerActivities
Inherits IBusinessObjectCollection
	''' <summary>
	''' Declared Default, so activities(i) returns the typed item at that Integer position.
	''' </summary>
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirVolunteerActivity
	Overloads Function CreateNew() As IUserDefinedSirVolunteerActivity
	Overloads Function AddNew() As IUserDefinedSirVolunteerActivity
	Overloads Function Add(Item as IUserDefinedSirVolunteerActivity) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirVolunteerActivity)
End Interface

End Namespace
