' Describes one note on an order, identified by OrderNumber and an Int32 NoteId, with the note
' text, audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedOrderNotesConv

        Inherits CALNENIX.API.Core.IBusinessObject
        Property OrderNumber As [String]
        Property NoteId As [Int32]
        Property Notes As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
