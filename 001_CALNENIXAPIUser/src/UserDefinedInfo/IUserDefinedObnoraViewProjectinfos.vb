' Collection of IUserDefinedObnoraViewProjectinfo rows with typed indexer, CreateNew, AddNew, Add
' and Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewProjectinfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewProjectinfo
    Function CreateNew() As IUserDefinedObnoraViewProjectinfo
    Overloads Function AddNew() As IUserDefinedObnoraViewProjectinfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewProjectinfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewProjectinfo)
    ''' <summary>
    ''' Fill takes ProjectId, a Long matching the item's key.
    ''' </summary>
    Overloads Sub Fill(ByVal ProjectId As Long)

End Interface

End Namespace
