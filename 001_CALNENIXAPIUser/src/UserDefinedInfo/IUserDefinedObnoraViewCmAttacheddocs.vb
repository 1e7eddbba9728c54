' Describes one row with customer, document, audit and change fields, exposed through getters
' only, so nothing on this interface lets a caller write a value back. It is the item type that
' IUserDefinedObnoraViewCmAttacheddoces returns from its indexer, CreateNew and AddNew.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewCmAttacheddocs
	Inherits IBusinessObject

    ReadOnly Property CustomerRelatedDocumentId() As Long
    ReadOnly Property MasterCustomerId() As String
    ReadOnly Property SubcustomerId() As Integer
    ReadOnly Property RelatedDocumentCode() As String
    ReadOnly Property RelatedDocumentSubcode() As String
    ReadOnly Property RelatedDocumentDescription() As String
    ReadOnly Property RelatedDocumentPath() As String
    ReadOnly Property RelatedDocumentDate() As DateTime
    ReadOnly Property RelatedDocumentYear() As String
    ReadOnly Property AddedBy() As String
    ReadOnly Property AddedOn() As DateTime
    ReadOnly Property ChangedBy() As String
    ReadOnly Property ChangedOn() As DateTime
    ReadOnly Property ConcurrencyId() As Long
    ReadOnly Property Comments() As String
    ReadOnly Property UserDefinedOpportunityCode() As String
    ''' <summary>
    ''' ChangeId and CustomerRelatedDocumentId are the two properties the owning collection's Fill
    ''' is keyed on.
    ''' </summary>
    ReadOnly Property ChangeId() As Long
    ReadOnly Property ChangeName() As String

End Interface

End Namespace
