' Collection of IUserDefinedObnoraViewPrdAttacheddocs rows; the collection name ends in es and the
' item name in s.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPrdAttacheddoces
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPrdAttacheddocs
    Function CreateNew() As IUserDefinedObnoraViewPrdAttacheddocs
    Overloads Function AddNew() As IUserDefinedObnoraViewPrdAttacheddocs
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPrdAttacheddocs) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPrdAttacheddocs)
    ''' <summary>
    ''' Fill takes CustomerRelatedDocumentId then ProductId, both Long, so swapped arguments still
    ''' compile.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerRelatedDocumentId As Long, ByVal ProductId As Long)

End Interface

End Namespace
