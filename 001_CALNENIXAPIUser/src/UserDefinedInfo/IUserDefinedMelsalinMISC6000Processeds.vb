' Declares a typed collection whose indexer, CreateNew, AddNew, Add and Remove all deal in
' IUserDefinedMelsalinMISC6000Processed. Unlike the sibling collections in this namespace, it
' declares no keyed Fill overload of its own.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedMelsalinMISC6000Processeds
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinMISC6000Processed
        Function CreateNew() As IUserDefinedMelsalinMISC6000Processed
        Function AddNew() As IUserDefinedMelsalinMISC6000Processed
        Overloads Function Add(ByVal Item As IUserDefinedMelsalinMISC6000Processed) As Integer
        Sub Remove(ByVal Item As IUserDefinedMelsalinMISC6000Processed)

    End Interface

End Namespace
