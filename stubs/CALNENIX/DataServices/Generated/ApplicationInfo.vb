' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.ApplicationInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.ApplicationInfo

    Public Interface IApplicationCode
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActiveFlag As Boolean
        Property AvailableToWebFlag As Boolean
        Property Code As String
        Property Description As String
        Property DisplayOrder As Integer
        Property Option1 As String
        Property Option3 As String
        Property Option4 As String
        Property Option5 As String
        Property ResourceInfo As Global.CALNENIX.API.ApplicationInfo.IApplicationResource
        Property SubsystemString As String
    End Interface

    Public Interface IApplicationCodes
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationCode
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationCode
    End Interface

    Public Interface IApplicationCountries
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationCountry
        Function FindObject(ByVal p0 As String, ByVal p1 As String) As Global.CALNENIX.API.ApplicationInfo.IApplicationCountry
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationCountry
    End Interface

    Public Interface IApplicationCountry
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CountryDescription As String
        Property PhoneCountryCode As String
    End Interface

    Public Interface IApplicationCurrencies
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency
    End Interface

    Public Interface IApplicationCurrency
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CurrencyCode As String
        Property CurrencySymbol As String
    End Interface

    Public Interface IApplicationExchangeRate
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Xrate As Decimal
    End Interface

    Public Interface IApplicationExchangeRates
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRate
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRate
    End Interface

    Public Interface IApplicationGdprMasterConsentOptInOptOut
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property DataCategoryString As String
        Property MasterCustomerId As String
        Property OptInDate As Date
        Property OptInOptOutFlag As Boolean
        Property OptOutDate As Date
        Property SubCustomerId As Integer
    End Interface

    Public Interface IApplicationGdprMasterConsentOptInOptOuts
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut
        Shadows ReadOnly Property ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection
        Function AddNew() As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut
    End Interface

    Public Interface IApplicationImage
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface IApplicationImages
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationImage
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationImage
        Sub Remove(ByVal p0 As Global.CALNENIX.API.ApplicationInfo.IApplicationImages())
        Overloads Function Save() As Boolean
    End Interface

    Public Interface IApplicationOrganization
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CurrencyCodeString As String
        Property DefaultCountryCodeString As String
    End Interface

    Public Interface IApplicationOrganizationUnit
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property BillMePurchaseOrderRequiredFlag As Boolean
        Property CurrencyCodeString As String
        Property OrderDomesticShipCountries As Global.CALNENIX.API.ApplicationInfo.IOrderDomesticShipCountrys
        Property SubAuditPersonalQuestion As String
        Property UseFreeShippingFlag As Boolean
        Property WebDomesticShipViaString As String
        Property WebForeignShipViaString As String
        Function SetCurrentECommerceBatch() As Global.CALNENIX.API.AccountingInfo.IARBatches
    End Interface

    Public Interface IApplicationOrganizationUnits
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit
    End Interface

    Public Interface IApplicationParameter
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ParameterValue As String
    End Interface

    Public Interface IApplicationParameters
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationParameter
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationParameter
    End Interface

    Public Interface IApplicationQuestionAnswer
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AnswerDate As Date
        Property AnswerSubcode As String
        Property AnswerText As String
        Property ApplicationQuestionId As Long
        Property CustomerResponseDate As Date
        Property MasterCustomerId As String
        Property OrderLineNumber As Integer
        Property OrderNumber As String
        Property ProductId As Long
        Property ProductUniqueId As Long
        Property QuestionResponseSeq As Long
        Property QuestionText As String
        Property SubCustomerId As Integer
    End Interface

    Public Interface IApplicationResource
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property FileName As String
        Property ImageResizeCodeString As String
        Property ResourceId As String
        Property ResourceTypeCodeString As String
        Property Subfolder As String
        Property TooltipText As String
    End Interface

    Public Interface IApplicationSubcode
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ActiveFlag As Boolean
        Property AvailableToWebFlag As Boolean
        Property Code As String
        Property Description As String
    End Interface

    Public Interface IApplicationSubcodes
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode
        Function First() As Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode
    End Interface

    Public Interface IOrderDomesticShipCountrys
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDomesticShipCountry
        Function First() As Global.CALNENIX.API.OrderInfo.IOrderDomesticShipCountry
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.ApplicationInfo

    Partial Public Class ApplicationCode
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode
        Private Property IApplicationCode_ActiveFlag As Boolean Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.ActiveFlag
            Get
                Return S.Value(Of Boolean)(Me, "ActiveFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ActiveFlag", value)
            End Set
        End Property
        Private Property IApplicationCode_AvailableToWebFlag As Boolean Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.AvailableToWebFlag
            Get
                Return S.Value(Of Boolean)(Me, "AvailableToWebFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AvailableToWebFlag", value)
            End Set
        End Property
        Private Property IApplicationCode_Code As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.Code
            Get
                Return S.Value(Of String)(Me, "Code")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Code", value)
            End Set
        End Property
        Private Property IApplicationCode_Description As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
        Private Property IApplicationCode_DisplayOrder As Integer Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.DisplayOrder
            Get
                Return S.Value(Of Integer)(Me, "DisplayOrder")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "DisplayOrder", value)
            End Set
        End Property
        Private Property IApplicationCode_Option1 As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.Option1
            Get
                Return S.Value(Of String)(Me, "Option1")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Option1", value)
            End Set
        End Property
        Private Property IApplicationCode_Option3 As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.Option3
            Get
                Return S.Value(Of String)(Me, "Option3")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Option3", value)
            End Set
        End Property
        Private Property IApplicationCode_Option4 As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.Option4
            Get
                Return S.Value(Of String)(Me, "Option4")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Option4", value)
            End Set
        End Property
        Private Property IApplicationCode_Option5 As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.Option5
            Get
                Return S.Value(Of String)(Me, "Option5")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Option5", value)
            End Set
        End Property
        Private Property IApplicationCode_ResourceInfo As Global.CALNENIX.API.ApplicationInfo.IApplicationResource Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.ResourceInfo
            Get
                Return CType(S.Related(Me, "ResourceInfo", GetType(Global.CALNENIX.API.ApplicationInfo.IApplicationResource)), Global.CALNENIX.API.ApplicationInfo.IApplicationResource)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ApplicationInfo.IApplicationResource)
                S.SetRelated(Me, "ResourceInfo", value)
            End Set
        End Property
        Private Property IApplicationCode_SubsystemString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCode.SubsystemString
            Get
                Return S.Value(Of String)(Me, "SubsystemString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SubsystemString", value)
            End Set
        End Property
    End Class

    Partial Public Class ApplicationCodes
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCodes
        Private ReadOnly Property IApplicationCodes_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationCode Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCodes.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationCode)
            End Get
        End Property
        Private Function IApplicationCodes_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationCode Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCodes.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationCode)
        End Function
    End Class

    Partial Public Class ApplicationCountries
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCountries
        Private ReadOnly Property IApplicationCountries_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationCountry Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCountries.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationCountry)
            End Get
        End Property
        Private Function IApplicationCountries_FindObject(ByVal p0 As String, ByVal p1 As String) As Global.CALNENIX.API.ApplicationInfo.IApplicationCountry Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCountries.FindObject
            Return CType(S.FindObject(Me, p0, p1), Global.CALNENIX.API.ApplicationInfo.IApplicationCountry)
        End Function
        Private Function IApplicationCountries_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationCountry Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCountries.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationCountry)
        End Function
    End Class

    Partial Public Class ApplicationCountry
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCountry
        Private Property IApplicationCountry_CountryDescription As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCountry.CountryDescription
            Get
                Return S.Value(Of String)(Me, "CountryDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CountryDescription", value)
            End Set
        End Property
        Private Property IApplicationCountry_PhoneCountryCode As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCountry.PhoneCountryCode
            Get
                Return S.Value(Of String)(Me, "PhoneCountryCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "PhoneCountryCode", value)
            End Set
        End Property
    End Class

    Partial Public Class ApplicationCurrencies
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCurrencies
        Private ReadOnly Property IApplicationCurrencies_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCurrencies.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency)
            End Get
        End Property
        Private Function IApplicationCurrencies_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCurrencies.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency)
        End Function
    End Class

    Partial Public Class ApplicationCurrency
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency
        Private Property IApplicationCurrency_CurrencyCode As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency.CurrencyCode
            Get
                Return S.Value(Of String)(Me, "CurrencyCode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCode", value)
            End Set
        End Property
        Private Property IApplicationCurrency_CurrencySymbol As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationCurrency.CurrencySymbol
            Get
                Return S.Value(Of String)(Me, "CurrencySymbol")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencySymbol", value)
            End Set
        End Property
    End Class

    Partial Public Class ApplicationExchangeRate
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRate
        Private Property IApplicationExchangeRate_Xrate As Decimal Implements Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRate.Xrate
            Get
                Return S.Value(Of Decimal)(Me, "Xrate")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "Xrate", value)
            End Set
        End Property
    End Class

    Partial Public Class ApplicationExchangeRates
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRates
        Private ReadOnly Property IApplicationExchangeRates_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRate Implements Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRates.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRate)
            End Get
        End Property
        Private Function IApplicationExchangeRates_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRate Implements Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRates.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationExchangeRate)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ApplicationGdprMasterConsentOptInOptOut
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IApplicationGdprMasterConsentOptInOptOut_DataCategoryString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut.DataCategoryString
            Get
                Return S.Value(Of String)(Me, "DataCategoryString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DataCategoryString", value)
            End Set
        End Property
        Private Property IApplicationGdprMasterConsentOptInOptOut_MasterCustomerId As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property IApplicationGdprMasterConsentOptInOptOut_OptInDate As Date Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut.OptInDate
            Get
                Return S.Value(Of Date)(Me, "OptInDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "OptInDate", value)
            End Set
        End Property
        Private Property IApplicationGdprMasterConsentOptInOptOut_OptInOptOutFlag As Boolean Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut.OptInOptOutFlag
            Get
                Return S.Value(Of Boolean)(Me, "OptInOptOutFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "OptInOptOutFlag", value)
            End Set
        End Property
        Private Property IApplicationGdprMasterConsentOptInOptOut_OptOutDate As Date Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut.OptOutDate
            Get
                Return S.Value(Of Date)(Me, "OptOutDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "OptOutDate", value)
            End Set
        End Property
        Private Property IApplicationGdprMasterConsentOptInOptOut_SubCustomerId As Integer Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ApplicationGdprMasterConsentOptInOptOuts
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IApplicationGdprMasterConsentOptInOptOuts_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut)
            End Get
        End Property
        Private ReadOnly Property IApplicationGdprMasterConsentOptInOptOuts_ValidationIssues As Global.CALNENIX.API.Core.Validation.IIssuesCollection Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts.ValidationIssues
            Get
                Return MyBase.ValidationIssues
            End Get
        End Property
        Private Function IApplicationGdprMasterConsentOptInOptOuts_AddNew() As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut)
        End Function
        Private Sub IApplicationGdprMasterConsentOptInOptOuts_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IApplicationGdprMasterConsentOptInOptOuts_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut Implements Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOuts.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationGdprMasterConsentOptInOptOut)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ApplicationImage
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationImage
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class ApplicationImages
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationImages
        ''' <summary>The platform keeps these rows in APP_IMAGE, the table the image upload writes.</summary>
        Protected Overrides Sub InitializeSchema()
            Schemas.Add(New Global.CALNENIX.API.Core.Schema With {.Name = Me.GetType().FullName, .TableName = "APP_IMAGE"})
        End Sub
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IApplicationImages_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationImage Implements Global.CALNENIX.API.ApplicationInfo.IApplicationImages.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationImage)
            End Get
        End Property
        Private Sub IApplicationImages_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ApplicationInfo.IApplicationImages.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IApplicationImages_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationImage Implements Global.CALNENIX.API.ApplicationInfo.IApplicationImages.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationImage)
        End Function
        Private Sub IApplicationImages_Remove(ByVal p0 As Global.CALNENIX.API.ApplicationInfo.IApplicationImages()) Implements Global.CALNENIX.API.ApplicationInfo.IApplicationImages.Remove
            S.Remove(Me, p0)
        End Sub
        Private Function IApplicationImages_Save() As Boolean Implements Global.CALNENIX.API.ApplicationInfo.IApplicationImages.Save
            Return S.Save(Me)
        End Function
    End Class

    Partial Public Class ApplicationOrganization
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganization
        Private Property IApplicationOrganization_CurrencyCodeString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganization.CurrencyCodeString
            Get
                Return S.Value(Of String)(Me, "CurrencyCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCodeString", value)
            End Set
        End Property
        Private Property IApplicationOrganization_DefaultCountryCodeString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganization.DefaultCountryCodeString
            Get
                Return S.Value(Of String)(Me, "DefaultCountryCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DefaultCountryCodeString", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ApplicationOrganizationUnit
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IApplicationOrganizationUnit_BillMePurchaseOrderRequiredFlag As Boolean Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit.BillMePurchaseOrderRequiredFlag
            Get
                Return S.Value(Of Boolean)(Me, "BillMePurchaseOrderRequiredFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "BillMePurchaseOrderRequiredFlag", value)
            End Set
        End Property
        Private Property IApplicationOrganizationUnit_CurrencyCodeString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit.CurrencyCodeString
            Get
                Return S.Value(Of String)(Me, "CurrencyCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CurrencyCodeString", value)
            End Set
        End Property
        Private Property IApplicationOrganizationUnit_OrderDomesticShipCountries As Global.CALNENIX.API.ApplicationInfo.IOrderDomesticShipCountrys Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit.OrderDomesticShipCountries
            Get
                Return CType(S.Children(Me, "OrderDomesticShipCountries", GetType(Global.CALNENIX.API.ApplicationInfo.IOrderDomesticShipCountrys)), Global.CALNENIX.API.ApplicationInfo.IOrderDomesticShipCountrys)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ApplicationInfo.IOrderDomesticShipCountrys)
                S.SetRelated(Me, "OrderDomesticShipCountries", value)
            End Set
        End Property
        Private Property IApplicationOrganizationUnit_SubAuditPersonalQuestion As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit.SubAuditPersonalQuestion
            Get
                Return S.Value(Of String)(Me, "SubAuditPersonalQuestion")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SubAuditPersonalQuestion", value)
            End Set
        End Property
        Private Property IApplicationOrganizationUnit_UseFreeShippingFlag As Boolean Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit.UseFreeShippingFlag
            Get
                Return S.Value(Of Boolean)(Me, "UseFreeShippingFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "UseFreeShippingFlag", value)
            End Set
        End Property
        Private Property IApplicationOrganizationUnit_WebDomesticShipViaString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit.WebDomesticShipViaString
            Get
                Return S.Value(Of String)(Me, "WebDomesticShipViaString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WebDomesticShipViaString", value)
            End Set
        End Property
        Private Property IApplicationOrganizationUnit_WebForeignShipViaString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit.WebForeignShipViaString
            Get
                Return S.Value(Of String)(Me, "WebForeignShipViaString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WebForeignShipViaString", value)
            End Set
        End Property
        Private Function IApplicationOrganizationUnit_SetCurrentECommerceBatch() As Global.CALNENIX.API.AccountingInfo.IARBatches Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit.SetCurrentECommerceBatch
            Return S.ApplicationOrganizationUnit_SetCurrentECommerceBatch(Me)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ApplicationOrganizationUnits
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnits
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IApplicationOrganizationUnits_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnits.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit)
            End Get
        End Property
        Private Function IApplicationOrganizationUnits_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit Implements Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnits.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationOrganizationUnit)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ApplicationParameter
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationParameter
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IApplicationParameter_ParameterValue As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationParameter.ParameterValue
            Get
                Return S.Value(Of String)(Me, "ParameterValue")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ParameterValue", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class ApplicationParameters
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationParameters
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IApplicationParameters_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationParameter Implements Global.CALNENIX.API.ApplicationInfo.IApplicationParameters.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationParameter)
            End Get
        End Property
        Private Sub IApplicationParameters_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.ApplicationInfo.IApplicationParameters.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IApplicationParameters_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationParameter Implements Global.CALNENIX.API.ApplicationInfo.IApplicationParameters.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationParameter)
        End Function
    End Class

    Partial Public Class ApplicationQuestionAnswer
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer
        Private Property IApplicationQuestionAnswer_AnswerDate As Date Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.AnswerDate
            Get
                Return S.Value(Of Date)(Me, "AnswerDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "AnswerDate", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_AnswerSubcode As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.AnswerSubcode
            Get
                Return S.Value(Of String)(Me, "AnswerSubcode")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AnswerSubcode", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_AnswerText As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.AnswerText
            Get
                Return S.Value(Of String)(Me, "AnswerText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AnswerText", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_ApplicationQuestionId As Long Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.ApplicationQuestionId
            Get
                Return S.Value(Of Long)(Me, "ApplicationQuestionId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ApplicationQuestionId", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_CustomerResponseDate As Date Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.CustomerResponseDate
            Get
                Return S.Value(Of Date)(Me, "CustomerResponseDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CustomerResponseDate", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_MasterCustomerId As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.MasterCustomerId
            Get
                Return S.Value(Of String)(Me, "MasterCustomerId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "MasterCustomerId", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_OrderLineNumber As Integer Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.OrderLineNumber
            Get
                Return S.Value(Of Integer)(Me, "OrderLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "OrderLineNumber", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_OrderNumber As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_ProductId As Long Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_ProductUniqueId As Long Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.ProductUniqueId
            Get
                Return S.Value(Of Long)(Me, "ProductUniqueId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductUniqueId", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_QuestionResponseSeq As Long Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.QuestionResponseSeq
            Get
                Return S.Value(Of Long)(Me, "QuestionResponseSeq")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "QuestionResponseSeq", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_QuestionText As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.QuestionText
            Get
                Return S.Value(Of String)(Me, "QuestionText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "QuestionText", value)
            End Set
        End Property
        Private Property IApplicationQuestionAnswer_SubCustomerId As Integer Implements Global.CALNENIX.API.ApplicationInfo.IApplicationQuestionAnswer.SubCustomerId
            Get
                Return S.Value(Of Integer)(Me, "SubCustomerId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SubCustomerId", value)
            End Set
        End Property
    End Class

    Partial Public Class ApplicationResource
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationResource
        Private Property IApplicationResource_FileName As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationResource.FileName
            Get
                Return S.Value(Of String)(Me, "FileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FileName", value)
            End Set
        End Property
        Private Property IApplicationResource_ImageResizeCodeString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationResource.ImageResizeCodeString
            Get
                Return S.Value(Of String)(Me, "ImageResizeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ImageResizeCodeString", value)
            End Set
        End Property
        Private Property IApplicationResource_ResourceId As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationResource.ResourceId
            Get
                Return S.Value(Of String)(Me, "ResourceId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ResourceId", value)
            End Set
        End Property
        Private Property IApplicationResource_ResourceTypeCodeString As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationResource.ResourceTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ResourceTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ResourceTypeCodeString", value)
            End Set
        End Property
        Private Property IApplicationResource_Subfolder As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationResource.Subfolder
            Get
                Return S.Value(Of String)(Me, "Subfolder")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Subfolder", value)
            End Set
        End Property
        Private Property IApplicationResource_TooltipText As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationResource.TooltipText
            Get
                Return S.Value(Of String)(Me, "TooltipText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TooltipText", value)
            End Set
        End Property
    End Class

    Partial Public Class ApplicationSubcode
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode
        Private Property IApplicationSubcode_ActiveFlag As Boolean Implements Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode.ActiveFlag
            Get
                Return S.Value(Of Boolean)(Me, "ActiveFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "ActiveFlag", value)
            End Set
        End Property
        Private Property IApplicationSubcode_AvailableToWebFlag As Boolean Implements Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode.AvailableToWebFlag
            Get
                Return S.Value(Of Boolean)(Me, "AvailableToWebFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AvailableToWebFlag", value)
            End Set
        End Property
        Private Property IApplicationSubcode_Code As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode.Code
            Get
                Return S.Value(Of String)(Me, "Code")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Code", value)
            End Set
        End Property
        Private Property IApplicationSubcode_Description As String Implements Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
    End Class

    Partial Public Class ApplicationSubcodes
        Implements Global.CALNENIX.API.ApplicationInfo.IApplicationSubcodes
        Private ReadOnly Property IApplicationSubcodes_Item(ByVal index As Integer) As Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode Implements Global.CALNENIX.API.ApplicationInfo.IApplicationSubcodes.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode)
            End Get
        End Property
        Private Function IApplicationSubcodes_First() As Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode Implements Global.CALNENIX.API.ApplicationInfo.IApplicationSubcodes.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.ApplicationInfo.IApplicationSubcode)
        End Function
    End Class

    <Serializable()>
    Partial Public Class OrderDomesticShipCountrys
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.ApplicationInfo.IOrderDomesticShipCountrys
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IOrderDomesticShipCountrys_Item(ByVal index As Integer) As Global.CALNENIX.API.OrderInfo.IOrderDomesticShipCountry Implements Global.CALNENIX.API.ApplicationInfo.IOrderDomesticShipCountrys.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.OrderInfo.IOrderDomesticShipCountry)
            End Get
        End Property
        Private Function IOrderDomesticShipCountrys_First() As Global.CALNENIX.API.OrderInfo.IOrderDomesticShipCountry Implements Global.CALNENIX.API.ApplicationInfo.IOrderDomesticShipCountrys.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.OrderInfo.IOrderDomesticShipCountry)
        End Function
    End Class

End Namespace
