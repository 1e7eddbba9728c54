Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  ''' <summary>
  ''' Typed list of related-products view rows.
  ''' </summary>
  Public Interface IUserDefinedGetLmsRelatedProductsViewList
    Inherits IBusinessObjectCollection

#Region " Accessors "

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedGetLmsRelatedProductsView

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Function CreateNew() As IUserDefinedGetLmsRelatedProductsView

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Function AddNew() As IUserDefinedGetLmsRelatedProductsView

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Function Add(ByVal Item As IUserDefinedGetLmsRelatedProductsView) As Integer

    Sub Remove(ByVal Item As IUserDefinedGetLmsRelatedProductsView)

    ''' <summary>
    ''' Takes a Long, the same type as the ProductId on each view row.
    ''' </summary>
    Sub Fill(ByVal ProductId As Long)

#End Region

  End Interface
End Namespace
