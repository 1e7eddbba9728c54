' Associates a SurveyCode and a Year, both Strings, with a product given by ProductId and
' ProductCode, plus audit stamps and a ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyCodaProduct

        Inherits CALNENIX.API.Core.IBusinessObject
        Property SurveyCode As [String]
        Property Year As [String]
        Property ProductId As [Int64]
        Property ProductCode As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
