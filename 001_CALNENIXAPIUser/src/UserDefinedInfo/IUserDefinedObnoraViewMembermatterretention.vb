' Read-only matter row keyed by MatterId, with a ServiceCode, opened and closed DateTimes, an
' Integer RetentionYears, a DocumentDeleteDate and a LitigationHold flag.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewMembermatterretention
	Inherits IBusinessObject

    ReadOnly Property MatterId() As Long
    ReadOnly Property ServiceCode() As String
    ReadOnly Property DateOpened() As DateTime
    ReadOnly Property DateClosed() As DateTime
    ReadOnly Property RetentionYears() As Integer
    ReadOnly Property DocumentDeleteDate() As DateTime
    ReadOnly Property LitigationHold() As Boolean
    

End Interface

End Namespace
