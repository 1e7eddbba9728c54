' Declares a typed collection contract over IBusinessObjectCollection whose members take or return
' IUserDefinedTerminateAtEnd items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedTerminateAtEnds
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedTerminateAtEnd
	Overloads Function CreateNew() As IUserDefinedTerminateAtEnd
	Overloads Function AddNew() As IUserDefinedTerminateAtEnd
	Overloads Function Add(Item as IUserDefinedTerminateAtEnd) As Integer
	Overloads Sub Remove(Item as IUserDefinedTerminateAtEnd)
End Interface

End Namespace
