' Gives IUserDefinedSirSnapshotEducation items a typed collection contract on top of
' IBusinessObjectCollection.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirSnapshotEducationList
Inherits IBusinessObjectCollection
	''' <summary>
	''' Overloads hides any inherited member with the same parameters, so callers going through this
	''' interface get the typed item back.
	''' </summary>
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirSnapshotEducation
	Overloads Function CreateNew() As IUserDefinedSirSnapshotEducation
	Overloads Function AddNew() As IUserDefinedSirSnapshotEducation
	Overloads Function Add(Item as IUserDefinedSirSnapshotEducation) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirSnapshotEducation)
End Interface

End Namespace
