' Declares one snapshot term mapping record, which pairs a SnapshotYear and SnapshotMonth with
' full and abbreviated Term text and adds audit fields and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSnapshotTermMapping
Inherits IBusinessObject
	Property SnapshotYear As Integer
	Property SnapshotMonth As Integer
	Property Term As String
	Property TermAbbreviated As String
	Property AddedBy As String
	Property AddedOn As DateTime
	Property ChangedBy As String
	Property ChangedOn As DateTime
	Property ConcurrencyId As Long
End Interface

End Namespace
