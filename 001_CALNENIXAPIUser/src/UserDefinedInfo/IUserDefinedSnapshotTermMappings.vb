' Declares a typed collection contract over IBusinessObjectCollection for
' IUserDefinedSnapshotTermMapping items, so indexing, creating, adding and removing all use that
' type.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSnapshotTermMappings
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSnapshotTermMapping
	Overloads Function CreateNew() As IUserDefinedSnapshotTermMapping
	Overloads Function AddNew() As IUserDefinedSnapshotTermMapping
	Overloads Function Add(Item as IUserDefinedSnapshotTermMapping) As Integer
	Overloads Sub Remove(Item as IUserDefinedSnapshotTermMapping)
End Interface

End Namespace
