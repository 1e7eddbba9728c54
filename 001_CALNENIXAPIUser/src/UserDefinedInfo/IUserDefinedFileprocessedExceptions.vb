Imports CALNENIX.API.Core

Namespace UserDefinedInfo
  ''' <summary>
  ''' Contract for a typed list of IUserDefinedFileprocessedException records.
  ''' </summary>
  Public Interface IUserDefinedFileprocessedExceptions
    Inherits IBusinessObjectCollection

#Region " Accessors "

    ''' <summary>
    ''' Default, so callers can write list(i) instead of list.Item(i).
    ''' </summary>
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedFileprocessedException

    ''' Creates a new Item for this list, but does not commit it or add it until told to 
    Function CreateNew() As IUserDefinedFileprocessedException

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Function AddNew() As IUserDefinedFileprocessedException

    ''' Adds a new Item to the list, not yet commited to persistent store 
    Function Add(ByVal Item As IUserDefinedFileprocessedException) As Integer

    ''' <summary>
    ''' Typed signature keeps records of other types out at compile time.
    ''' </summary>
    Sub Remove(ByVal Item As IUserDefinedFileprocessedException)

#End Region

  End Interface
End Namespace
