' Typed collection of acknowledgement items with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes a single Int64 AcknowledgementId, which is the item's first property.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklAcknowlegements
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklAcknowlegement


        Function CreateNew() As IUserDefinedSklAcknowlegement
        Function AddNew() As IUserDefinedSklAcknowlegement

        Function Add(ByVal Item As IUserDefinedSklAcknowlegement) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklAcknowlegement)

        Sub Fill(
                ByVal AcknowledgementId As System.Int64)

    End Interface
End Namespace
