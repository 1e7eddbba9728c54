' Declares a typed collection contract for IUserDefinedSirStateBoundries items, built on
' IBusinessObjectCollection.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirStateBoundriees
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirStateBoundries
	Overloads Function CreateNew() As IUserDefinedSirStateBoundries
	Overloads Function AddNew() As IUserDefinedSirStateBoundries
	''' <summary>
	''' This overload of Add, and the Remove below it, take only IUserDefinedSirStateBoundries.
	''' </summary>
	Overloads Function Add(Item as IUserDefinedSirStateBoundries) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirStateBoundries)
End Interface

End Namespace
