' Describes a customer's survey contract: an Int64 SurveyId, a name, start and end dates, group,
' frequency and fee-type codes each with a String form, a Year and a Decimal Fee. It also holds
' contact ids, address, email and phone, an IdPrefix, label names, audit stamps and a
' ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyContract

        Inherits CALNENIX.API.Core.IBusinessObject
        Property MasterCustomerId As [String]
        Property SubcustomerId As [Int32]
        Property SurveyId As [Int64]
        Property SurveyName As [String]
        Property StartDate As [DateTime]
        Property EndDate As [DateTime]
        Property GroupCode As ICode
        Property GroupCodeString As [String]
        Property Frequency As ICode
        Property FrequencyString As [String]
        ''' <summary>
        ''' Year is an Int32 here, while IUserDefinedSurveyCodaProduct holds Year as a String, so
        ''' values moved between the two need converting.
        ''' </summary>
        Property Year As [Int32]
        Property Fee As [Decimal]
        Property FeeType As ICode
        Property FeeTypeString As [String]
        Property ContactMasterCustomerId As [String]
        Property ContactSubcustomerId As [Int32]
        Property ContactAddressId As [Int64]
        Property ContactFormattedAddress As [String]
        Property ContactEmail As [String]
        Property ContactPhone As [String]
        Property IdPrefix As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]
        Property LabelName As [String]
        Property ContactLabelName As [String]

    End Interface
End Namespace
