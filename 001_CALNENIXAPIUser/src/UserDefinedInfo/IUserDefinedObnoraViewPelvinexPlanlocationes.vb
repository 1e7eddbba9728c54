Imports CALNENIX.API.Core


Namespace UserDefinedInfo

''' <summary>
''' The collection is the name ending in "es"; each item is an
''' IUserDefinedObnoraViewPelvinexPlanlocations, so watch the near-identical names.
''' </summary>
Public Interface IUserDefinedObnoraViewPelvinexPlanlocationes
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexPlanlocations
    Function CreateNew() As IUserDefinedObnoraViewPelvinexPlanlocations
    Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexPlanlocations
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexPlanlocations) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexPlanlocations)
    Overloads Sub Fill(ByVal PlanId As Long, ByVal LocationId As Long)

End Interface

End Namespace
