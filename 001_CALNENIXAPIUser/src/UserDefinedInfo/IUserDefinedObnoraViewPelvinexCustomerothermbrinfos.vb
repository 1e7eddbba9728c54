' Collection whose indexer, factories, Add and Remove are typed to
' IUserDefinedObnoraViewPelvinexCustomerothermbrinfo.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexCustomerothermbrinfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo
    Function CreateNew() As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo
    Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo)
    ''' <summary>
    ''' Fill takes both customer pairs in item order, String then Integer twice, so the customer and
    ''' association arguments can be swapped without a compile error.
    ''' </summary>
    Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal AssnMasterCustomerId As String, ByVal AssnSubcustomerId As Integer)

End Interface

End Namespace
