Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCmAttacheddoces
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCmAttacheddocs
    Function CreateNew() As IUserDefinedObnoraViewCmAttacheddocs
    Overloads Function AddNew() As IUserDefinedObnoraViewCmAttacheddocs
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCmAttacheddocs) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCmAttacheddocs)
    ''' <summary>
    ''' Items are IUserDefinedObnoraViewCmAttacheddocs; Fill takes the document id before ChangeId,
    ''' matching the item's CustomerRelatedDocumentId and ChangeId.
    ''' </summary>
    Overloads Sub Fill(ByVal CustomerRelatedDocumentId As Long, ByVal ChangeId As Long)

End Interface

End Namespace
