' Collection of IUserDefinedObnoraViewPelvinexPlaninfo rows.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexPlaninfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexPlaninfo
    Function CreateNew() As IUserDefinedObnoraViewPelvinexPlaninfo
    Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexPlaninfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexPlaninfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexPlaninfo)
    ''' <summary>
    ''' Fill takes PlanId first, then the customer pair as String and Integer, the reverse of
    ''' Customerplaninfos.Fill, which puts PlanId last.
    ''' </summary>
    Overloads Sub Fill(ByVal PlanId As Long, ByVal CustomerMasterCustomerId As String, ByVal CustomerSubcustomerId As Integer)

End Interface

End Namespace
