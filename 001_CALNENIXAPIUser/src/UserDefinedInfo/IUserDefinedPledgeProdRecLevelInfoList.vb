' Narrows a collection to IUserDefinedPledgeProdRecLevelInfo and adds a Fill keyed by product id.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedPledgeProdRecLevelInfoList
        Inherits IBusinessObjectCollection


        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPledgeProdRecLevelInfo

        Function CreateNew() As IUserDefinedPledgeProdRecLevelInfo

        Function AddNew() As IUserDefinedPledgeProdRecLevelInfo

        Function Add(ByVal Item As IUserDefinedPledgeProdRecLevelInfo) As Integer
        Sub Remove(ByVal Item As IUserDefinedPledgeProdRecLevelInfo)
        ''' <summary>
        ''' ProductId is a Long, matching the item's ProductId; an Integer argument widens to Long
        ''' implicitly.
        ''' </summary>
        Sub Fill(ByVal ProductId As Long)


    End Interface
End Namespace
