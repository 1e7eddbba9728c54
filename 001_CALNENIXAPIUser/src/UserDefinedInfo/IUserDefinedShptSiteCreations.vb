' Typed collection of site creation rows with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes only MasterCustomerId and SubcustomerId, so no site field is passed.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedShptSiteCreations
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedShptSiteCreation


        Function CreateNew() As IUserDefinedShptSiteCreation
        Function AddNew() As IUserDefinedShptSiteCreation

        Function Add(ByVal Item As IUserDefinedShptSiteCreation) As Integer
        Sub Remove(ByVal Item As IUserDefinedShptSiteCreation)

        Sub Fill(
                ByVal MasterCustomerId As System.String,
                ByVal SubcustomerId As System.Int32)

    End Interface
End Namespace
