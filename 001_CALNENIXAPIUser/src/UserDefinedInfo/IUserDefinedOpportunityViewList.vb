' Collection of read-only opportunity view rows with an Integer indexer, CreateNew, AddNew, Add
' and Remove. Its Fill is keyed by the customer ids, OpportunityId and OpportunityCode.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedOpportunityViewList
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOpportunityView

        ''' <summary>
        ''' The view type returned here declares no setters, so a row created this way cannot be
        ''' filled in through this interface.
        ''' </summary>
        Function CreateNew() As IUserDefinedOpportunityView
        Function AddNew() As IUserDefinedOpportunityView

        Function Add(ByVal Item As IUserDefinedOpportunityView) As Integer
        Sub Remove(ByVal Item As IUserDefinedOpportunityView)

        Sub Fill(
                ByVal MasterCustomerId As System.String,
                ByVal SubcustomerId As System.Int32,
                ByVal OpportunityId As System.Int64,
                ByVal OpportunityCode As System.String)

    End Interface
End Namespace
