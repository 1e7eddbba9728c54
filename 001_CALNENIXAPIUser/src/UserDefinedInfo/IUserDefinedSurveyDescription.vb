' Holds description text for a survey code over a year range from YearBegin to YearEnd, both
' Int32. The code is an ICode with a String form, and the row also carries audit stamps and a
' ConcurrencyId.
Imports System
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyDescription

        Inherits CALNENIX.API.Core.IBusinessObject
        Property SurveyCode As ICode
        Property SurveyCodeString As [String]
        Property YearBegin As [Int32]
        Property YearEnd As [Int32]
        Property DescriptionText As [String]
        Property AddedBy As [String]
        Property AddedOn As [DateTime]
        Property ChangedBy As [String]
        Property ChangedOn As [DateTime]
        Property ConcurrencyId As [Int64]

    End Interface
End Namespace
