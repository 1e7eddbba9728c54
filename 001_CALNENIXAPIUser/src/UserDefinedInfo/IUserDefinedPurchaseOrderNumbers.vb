' Typed collection of purchase order number rows with an Integer indexer, CreateNew, AddNew, Add
' and Remove. Its Fill is keyed by the customer ids, PONumber, POType and BeginDate.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedPurchaseOrderNumbers
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPurchaseOrderNumber


        Function CreateNew() As IUserDefinedPurchaseOrderNumber
        Function AddNew() As IUserDefinedPurchaseOrderNumber

        Function Add(ByVal Item As IUserDefinedPurchaseOrderNumber) As Integer
        Sub Remove(ByVal Item As IUserDefinedPurchaseOrderNumber)

        ''' <summary>
        ''' POType is passed here as a String, although the item's POType is an ICode. The String
        ''' matches the type of the item's POTypeString.
        ''' </summary>
        Sub Fill(
                ByVal MasterCustomerId As System.String,
                ByVal SubcustomerId As System.Int32,
                ByVal PONumber As System.String,
                ByVal POType As System.String,
                ByVal BeginDate As System.DateTime)

    End Interface
End Namespace
