' Declares a typed collection contract over IBusinessObjectCollection for
' IUserDefinedSirTermExtensionUpdateTbl items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirTermExtensionUpdateTbls
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirTermExtensionUpdateTbl
	Overloads Function CreateNew() As IUserDefinedSirTermExtensionUpdateTbl
	Overloads Function AddNew() As IUserDefinedSirTermExtensionUpdateTbl
	Overloads Function Add(Item as IUserDefinedSirTermExtensionUpdateTbl) As Integer
	''' <summary>
	''' Remove takes the item itself rather than its position.
	''' </summary>
	Overloads Sub Remove(Item as IUserDefinedSirTermExtensionUpdateTbl)
End Interface

End Namespace
