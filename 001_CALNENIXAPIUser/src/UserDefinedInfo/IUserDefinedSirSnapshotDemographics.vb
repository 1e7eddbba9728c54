' Declares a typed collection over IBusinessObjectCollection whose indexer and create, add and
' remove members work with IUserDefinedSirSnapshotDemographic items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirSnapshotDemographics
Inherits IBusinessObjectCollection
	''' <summary>
	''' Declared Default, so callers can write list(i).
	''' </summary>
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirSnapshotDemographic
	Overloads Function CreateNew() As IUserDefinedSirSnapshotDemographic
	Overloads Function AddNew() As IUserDefinedSirSnapshotDemographic
	Overloads Function Add(Item as IUserDefinedSirSnapshotDemographic) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirSnapshotDemographic)
End Interface

End Namespace
