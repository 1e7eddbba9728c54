' Declares the fields of a single weeks-out business object, which holds a numeric value with its
' display text and maximum, product and subsystem codes, audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirWeeksOut
Inherits IBusinessObject
	Property WeeksOut As Integer
	Property WeeksOutDisplay As String
	Property ParentProduct As String
	Property ProductCode As String
	Property Subsystem As String
	Property AddedBy As String
	Property AddedOn As DateTime
	Property ChangedBy As String
	Property ChangedOn As DateTime
	Property ConcurrencyId As Long
	Property WeeksOutMaximum As Integer
End Interface

End Namespace
