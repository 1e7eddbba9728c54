' Declares a typed collection contract for IUserDefinedSirStatePopulation items, where each member
' returns or takes that item type.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirStatePopulations
Inherits IBusinessObjectCollection
	''' <summary>
	''' Items are reached by Integer position.
	''' </summary>
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirStatePopulation
	Overloads Function CreateNew() As IUserDefinedSirStatePopulation
	Overloads Function AddNew() As IUserDefinedSirStatePopulation
	Overloads Function Add(Item as IUserDefinedSirStatePopulation) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirStatePopulation)
End Interface

End Namespace
