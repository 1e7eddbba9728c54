' Declares a typed collection contract over IBusinessObjectCollection whose indexer and create,
' add and remove members use IUserDefinedZipCbsa items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedZipCbsas
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedZipCbsa
	Overloads Function CreateNew() As IUserDefinedZipCbsa
	Overloads Function AddNew() As IUserDefinedZipCbsa
	Overloads Function Add(Item as IUserDefinedZipCbsa) As Integer
	Overloads Sub Remove(Item as IUserDefinedZipCbsa)
End Interface

End Namespace
