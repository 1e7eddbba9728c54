' Collection narrowing IBusinessObjectCollection to IUserDefinedObnoraViewMembermatterretention
' rows.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewMembermatterretentions
	Inherits IBusinessObjectCollection

    ''' <summary>
    ''' Being the Default property, Item lets callers write coll(i) to reach a row by Integer index.
    ''' </summary>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMembermatterretention
    Function CreateNew() As IUserDefinedObnoraViewMembermatterretention
    Overloads Function AddNew() As IUserDefinedObnoraViewMembermatterretention
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewMembermatterretention) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewMembermatterretention)
    ''' <summary>
    ''' Fill takes MatterId, a Long.
    ''' </summary>
    Overloads Sub Fill(ByVal MatterId As Long)

End Interface

End Namespace
