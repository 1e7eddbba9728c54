Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  ''' <summary>
  ''' Typed list of related-orders view rows.
  ''' </summary>
  Public Interface IUserDefinedGetLmsRelatedOrdersViewList
    Inherits IBusinessObjectCollection

#Region " Accessors "

    ''' <summary>
    ''' Default, so list(i) works without naming Item.
    ''' </summary>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedGetLmsRelatedOrdersView

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Function CreateNew() As IUserDefinedGetLmsRelatedOrdersView

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Function AddNew() As IUserDefinedGetLmsRelatedOrdersView

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Function Add(ByVal Item As IUserDefinedGetLmsRelatedOrdersView) As Integer

    Sub Remove(ByVal Item As IUserDefinedGetLmsRelatedOrdersView)

    ''' <summary>
    ''' Takes the same pair of values that each row exposes as OrderNumber and OrderLineNumber.
    ''' </summary>
    Sub Fill(ByVal OrderNumber As String, ByVal OrderLineNumber As Decimal)

#End Region

  End Interface
End Namespace
