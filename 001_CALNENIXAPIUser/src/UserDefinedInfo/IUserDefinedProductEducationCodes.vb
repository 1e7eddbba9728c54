' Typed collection of product education code rows with an Integer indexer, CreateNew, AddNew, Add
' and Remove. Its Fill takes ProductId and CECreditTypeCode, matching the item's first two
' properties, but not ActivityId.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedProductEducationCodes
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedProductEducationCode


        Function CreateNew() As IUserDefinedProductEducationCode
        Function AddNew() As IUserDefinedProductEducationCode

        Function Add(ByVal Item As IUserDefinedProductEducationCode) As Integer
        Sub Remove(ByVal Item As IUserDefinedProductEducationCode)

        Sub Fill(
                ByVal ProductId As System.Int64,
                ByVal CECreditTypeCode As System.String)

    End Interface
End Namespace
