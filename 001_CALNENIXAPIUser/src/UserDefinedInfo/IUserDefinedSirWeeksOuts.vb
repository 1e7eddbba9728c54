' Declares a typed collection contract over IBusinessObjectCollection whose indexer and create,
' add and remove members work with IUserDefinedSirWeeksOut items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirWeeksOuts
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirWeeksOut
	Overloads Function CreateNew() As IUserDefinedSirWeeksOut
	Overloads Function AddNew() As IUserDefinedSirWeeksOut
	Overloads Function Add(Item as IUserDefinedSirWeeksOut) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirWeeksOut)
End Interface

End Namespace
