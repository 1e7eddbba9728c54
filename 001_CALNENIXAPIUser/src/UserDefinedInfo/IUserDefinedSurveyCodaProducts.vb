' Typed collection of survey product rows with an Integer indexer, CreateNew, AddNew, Add and
' Remove. Its Fill takes SurveyCode, Year and ProductId, and Year is a String here just as it is
' on the item.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSurveyCodaProducts
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyCodaProduct


        Function CreateNew() As IUserDefinedSurveyCodaProduct
        Function AddNew() As IUserDefinedSurveyCodaProduct

        Function Add(ByVal Item As IUserDefinedSurveyCodaProduct) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyCodaProduct)

        Sub Fill(
                ByVal SurveyCode As System.String,
                ByVal Year As System.String,
                ByVal ProductId As System.Int64)

    End Interface
End Namespace
