' Read-only note row keyed by PlanId and NoteId, both Decimal, with text, a PersistFlag and audit
' fields.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexNote
	Inherits IBusinessObject

    ReadOnly Property PlanId() As Decimal
    ReadOnly Property NoteId() As Decimal
    ReadOnly Property Note() As String
    ReadOnly Property PersistFlag() As Boolean
    ReadOnly Property AddedBy() As String
    ReadOnly Property AddedOn() As DateTime
    ''' <summary>
    ''' The editor field is named ModifiedBy, while its time is ChangedOn.
    ''' </summary>
    ReadOnly Property ModifiedBy() As String
    ReadOnly Property ChangedOn() As DateTime

End Interface

End Namespace
