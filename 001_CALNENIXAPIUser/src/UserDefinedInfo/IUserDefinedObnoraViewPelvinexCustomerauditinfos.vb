' Collection of IUserDefinedObnoraViewPelvinexCustomerauditinfo rows, typed throughout its
' indexer, factories, Add and Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexCustomerauditinfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexCustomerauditinfo
    Function CreateNew() As IUserDefinedObnoraViewPelvinexCustomerauditinfo
    Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexCustomerauditinfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerauditinfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerauditinfo)
    ''' <summary>
    ''' Fill takes the customer pair, CustomerMasterCustomerId as String and CustomerSubcustomerId
    ''' as Integer, with no AuditId or PlanId argument.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerMasterCustomerId As String, ByVal CustomerSubcustomerId As Integer)

End Interface

End Namespace
