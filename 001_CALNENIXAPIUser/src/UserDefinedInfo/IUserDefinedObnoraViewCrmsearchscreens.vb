' Typed collection over IBusinessObjectCollection that narrows its indexer, CreateNew, AddNew, Add
' and Remove to IUserDefinedObnoraViewCrmsearchscreen rows.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCrmsearchscreens
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCrmsearchscreen
    Function CreateNew() As IUserDefinedObnoraViewCrmsearchscreen
    Overloads Function AddNew() As IUserDefinedObnoraViewCrmsearchscreen
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCrmsearchscreen) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCrmsearchscreen)
    ''' <summary>
    ''' Fill takes MasterCustomerId before SubcustomerId, a String then an Integer, the same pair
    ''' the item exposes.
    ''' </summary>
    Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer)

End Interface

End Namespace
