' Collection of IUserDefinedObnoraViewPelvinexCustomerplaninfo rows, typed in its indexer,
' CreateNew, AddNew, Add and Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexCustomerplaninfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexCustomerplaninfo
    Function CreateNew() As IUserDefinedObnoraViewPelvinexCustomerplaninfo
    Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexCustomerplaninfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerplaninfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerplaninfo)
    ''' <summary>
    ''' Fill takes the customer pair and then PlanId, while the Planinfos collection takes PlanId
    ''' first, so the argument order is not shared between them.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerMasterCustomerId As String, ByVal CustomerSubcustomerId As Integer, ByVal PlanId As Long)

End Interface

End Namespace
