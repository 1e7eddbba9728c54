' Declares a typed collection contract over IBusinessObjectCollection for
' IUserDefinedSirTermEndingUploadTbl items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirTermEndingUploadTbls
Inherits IBusinessObjectCollection
	''' <summary>
	''' Declared Default, so an instance can be indexed directly as tbls(i), which returns the typed
	''' item.
	''' </summary>
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirTermEndingUploadTbl
	Overloads Function CreateNew() As IUserDefinedSirTermEndingUploadTbl
	Overloads Function AddNew() As IUserDefinedSirTermEndingUploadTbl
	Overloads Function Add(Item as IUserDefinedSirTermEndingUploadTbl) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirTermEndingUploadTbl)
End Interface

End Namespace
