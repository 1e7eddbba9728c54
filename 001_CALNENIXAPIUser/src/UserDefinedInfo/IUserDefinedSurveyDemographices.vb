' Typed collection of IUserDefinedSurveyDemographics items with an Integer indexer, CreateNew,
' AddNew, Add and Remove. Its Fill is keyed by the customer ids, DemographicCode and
' DemographicCategory.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyDemographices
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyDemographics


        Function CreateNew() As IUserDefinedSurveyDemographics
        Function AddNew() As IUserDefinedSurveyDemographics

        Function Add(ByVal Item As IUserDefinedSurveyDemographics) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyDemographics)

        ''' <summary>
        ''' DemographicCode and DemographicCategory are passed here as Strings, while the item holds
        ''' them as ICode values alongside matching String properties.
        ''' </summary>
        Sub Fill(
                ByVal MasterCustomerId As System.String,
                ByVal SubcustomerId As System.Int32,
                ByVal DemographicCode As System.String,
                ByVal DemographicCategory As System.String)

    End Interface
End Namespace
