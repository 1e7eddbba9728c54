' Declares a record linking a survey code and year to a product, identified both by a numeric
' ProductId and a String ProductCode, along with its typed collection. Fill takes SurveyCode, Year
' and ProductId in that order.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedSurveyUtProduct
        Inherits IBusinessObject

#Region "Data Properties"
        ''' <summary>
        ''' SurveyCode and Year are both plain Strings here with no ICode form, unlike the survey
        ''' code on the other survey records.
        ''' </summary>
        Property SurveyCode() As String
        Property Year() As String
        Property ProductId() As Long
        Property ProductCode() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedSurveyUtProducts
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyUtProduct
        Function CreateNew() As IUserDefinedSurveyUtProduct
        Function AddNew() As IUserDefinedSurveyUtProduct
        Overloads Function Add(ByVal Item As IUserDefinedSurveyUtProduct) As Integer
        Sub Remove(ByVal Item As IUserDefinedSurveyUtProduct)
        Overloads Sub Fill(ByVal SurveyCode As String, ByVal Year As String, ByVal ProductId As Long)

    End Interface

End Namespace
