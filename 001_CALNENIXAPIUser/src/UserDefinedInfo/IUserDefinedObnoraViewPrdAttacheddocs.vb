' Read-only document row with customer, code, path, date and audit fields plus a ProductId; up to
' Comments it matches IUserDefinedObnoraViewCmAttacheddocs, which ends with opportunity and change
' fields instead.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPrdAttacheddocs
	Inherits IBusinessObject

    ReadOnly Property CustomerRelatedDocumentId() As Long
    ReadOnly Property MasterCustomerId() As String
    ReadOnly Property SubcustomerId() As Integer
    ReadOnly Property RelatedDocumentCode() As String
    ReadOnly Property RelatedDocumentSubcode() As String
    ReadOnly Property RelatedDocumentDescription() As String
    ReadOnly Property RelatedDocumentPath() As String
    ReadOnly Property RelatedDocumentDate() As DateTime
    ''' <summary>
    ''' RelatedDocumentYear is a String even though RelatedDocumentDate is a DateTime.
    ''' </summary>
    ReadOnly Property RelatedDocumentYear() As String
    ReadOnly Property AddedBy() As String
    ReadOnly Property AddedOn() As DateTime
    ReadOnly Property ChangedBy() As String
    ReadOnly Property ChangedOn() As DateTime
    ReadOnly Property ConcurrencyId() As Long
    ReadOnly Property Comments() As String
    ReadOnly Property ProductId() As Long

End Interface

End Namespace
