' Typed collection of survey descriptions with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes SurveyCode as a String, which matches SurveyCodeString rather than the
' ICode SurveyCode, and takes YearBegin but not YearEnd.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyDescriptions
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyDescription


        Function CreateNew() As IUserDefinedSurveyDescription
        Function AddNew() As IUserDefinedSurveyDescription

        Function Add(ByVal Item As IUserDefinedSurveyDescription) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyDescription)

        Sub Fill(
                ByVal SurveyCode As System.String,
                ByVal YearBegin As System.Int32)

    End Interface
End Namespace
