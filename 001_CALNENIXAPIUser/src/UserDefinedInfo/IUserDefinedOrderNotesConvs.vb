' Typed collection of order notes with an Integer indexer, CreateNew, AddNew, Add and Remove. Its
' Fill takes OrderNumber and NoteId, the item's first two properties, with the same types.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedOrderNotesConvs
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOrderNotesConv


        Function CreateNew() As IUserDefinedOrderNotesConv
        Function AddNew() As IUserDefinedOrderNotesConv

        Function Add(ByVal Item As IUserDefinedOrderNotesConv) As Integer
        Sub Remove(ByVal Item As IUserDefinedOrderNotesConv)

        Sub Fill(
                ByVal OrderNumber As System.String,
                ByVal NoteId As System.Int32)

    End Interface
End Namespace
