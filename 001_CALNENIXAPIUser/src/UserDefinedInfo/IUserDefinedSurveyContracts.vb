' Typed collection of survey contracts with an Integer indexer, CreateNew, AddNew, Add and Remove.
' Its Fill takes MasterCustomerId, SubcustomerId and SurveyId, the item's first three properties,
' with the same types.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyContracts
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyContract


        Function CreateNew() As IUserDefinedSurveyContract
        Function AddNew() As IUserDefinedSurveyContract

        Function Add(ByVal Item As IUserDefinedSurveyContract) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyContract)

        Sub Fill(
                ByVal MasterCustomerId As System.String,
                ByVal SubcustomerId As System.Int32,
                ByVal SurveyId As System.Int64)

    End Interface
End Namespace
