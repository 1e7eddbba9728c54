' Typed collection of staff acknowledgements with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes UserId and AcknowledgementId, the item's first two properties with the
' same types, and takes no date.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklStaffAcknowledgements
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklStaffAcknowledgement


        Function CreateNew() As IUserDefinedSklStaffAcknowledgement
        Function AddNew() As IUserDefinedSklStaffAcknowledgement

        Function Add(ByVal Item As IUserDefinedSklStaffAcknowledgement) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklStaffAcknowledgement)

        Sub Fill(
                ByVal UserId As System.String,
                ByVal AcknowledgementId As System.Int64)

    End Interface
End Namespace
