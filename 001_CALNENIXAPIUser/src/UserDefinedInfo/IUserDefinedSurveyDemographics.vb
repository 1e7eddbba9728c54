' Describes a customer's demographic entry: a DemographicCode and a DemographicCategory, each an
' ICode with a String form, an AssignedYn flag, start and end dates, audit stamps and a
' ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyDemographics

        Inherits CALNENIX.API.Core.IBusinessObject
        Property MasterCustomerId As [String]
        Property SubcustomerId As [Int32]
        Property DemographicCode As ICode
        Property DemographicCodeString As [String]
        Property AssignedYn As [Boolean]
        Property DemographicCategory As ICode
        Property DemographicCategoryString As [String]
        Property StartDate As [DateTime]
        Property EndDate As [DateTime]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
