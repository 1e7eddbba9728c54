' Declares a typed collection contract over IBusinessObjectCollection for
' IUserDefinedSirTermExtensionUploadTbl items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirTermExtensionUploadTbls
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirTermExtensionUploadTbl
	''' <summary>
	''' Each of these typed members returns an IUserDefinedSirTermExtensionUploadTbl, so callers
	''' need no cast.
	''' </summary>
	Overloads Function CreateNew() As IUserDefinedSirTermExtensionUploadTbl
	Overloads Function AddNew() As IUserDefinedSirTermExtensionUploadTbl
	Overloads Function Add(Item as IUserDefinedSirTermExtensionUploadTbl) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirTermExtensionUploadTbl)
End Interface

End Namespace
