' Read-only row pairing a PlanId and a LocationId, both Long, with a LocationName.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexPlanlocations
	Inherits IBusinessObject

    ReadOnly Property PlanId() As Long
    ReadOnly Property LocationId() As Long
    ReadOnly Property LocationName() As String

End Interface

End Namespace
