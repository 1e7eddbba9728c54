' Stand-in: the platform's application data cache (CALNENIX.API.CachedApplicationData). Nothing is
' cached: each member reads the collections of the stand-in database. The members the data services
' read as get_X(...) are parameterized properties; those also called as X(...) are functions with a
' get_X twin.
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.API.ApplicationInfo
Imports CALNENIX.Enumerations

Namespace CALNENIX.API.CachedApplicationData

    Public Module ApplicationDataCache

        ''' <summary>A collection of the class registered for the interface, filled with the rows whose
        ''' columns equal the given name/value pairs (a Nothing value is not filtered on).</summary>
        Private Function Fill(ByVal collectionInterface As Type, ByVal ParamArray pairs As Object()) As IBusinessObjectCollection
            Dim c As IBusinessObjectCollection = [Global].App.GetCollection(Nothing, Nothing, collectionInterface)
            If c Is Nothing Then Return Nothing
            For i As Integer = 0 To pairs.Length - 2 Step 2
                If pairs(i + 1) IsNot Nothing Then c.Filter.Add(CStr(pairs(i)), pairs(i + 1))
            Next
            c.Fill()
            Return c
        End Function

        Private Function First(ByVal c As IBusinessObjectCollection) As Object
            If c Is Nothing OrElse c.Count = 0 Then Return Nothing
            Return c.Cast(Of Object)().First()
        End Function

        Public Function ApplicationCode(ByVal subsystem As String, ByVal type As String, ByVal code As String) As IApplicationCode
            Return CType(First(Fill(GetType(IApplicationCodes), "Subsystem", subsystem, "Type", type, "Code", code)), IApplicationCode)
        End Function
        Public Function get_ApplicationCode(ByVal subsystem As String, ByVal type As String, ByVal code As String) As IApplicationCode
            Return ApplicationCode(subsystem, type, code)
        End Function

        Public Function ApplicationCodes(ByVal subsystem As String, ByVal type As String) As IApplicationCodes
            Return CType(Fill(GetType(IApplicationCodes), "Subsystem", subsystem, "Type", type), IApplicationCodes)
        End Function
        Public Function get_ApplicationCodes(ByVal subsystem As String, ByVal type As String) As IApplicationCodes
            Return ApplicationCodes(subsystem, type)
        End Function

        Public ReadOnly Property ApplicationSubCodes As New SubcodeLookup

        Public Class SubcodeLookup
            Default Public ReadOnly Property Item(ByVal subsystem As String, ByVal type As String, ByVal code As String) As IApplicationSubcodes
                Get
                    Return CType(Fill(GetType(IApplicationSubcodes), "Subsystem", subsystem, "Type", type, "Code", code), IApplicationSubcodes)
                End Get
            End Property
        End Class

        Public Function ApplicationOrganization(ByVal orgId As String) As IApplicationOrganization
            Dim c As IBusinessObjectCollection = [Global].App.GetCollection(If(orgId, ""), "", NamespaceEnum.ApplicationInfo, "ApplicationOrganizations")
            If c Is Nothing Then Return Nothing
            c.Filter.Add("OrganizationId", orgId)
            c.Fill()
            Return CType(First(c), IApplicationOrganization)
        End Function
        Public Function get_ApplicationOrganization(ByVal orgId As String) As IApplicationOrganization
            Return ApplicationOrganization(orgId)
        End Function

        Public Function ApplicationOrganizationUnits(ByVal orgId As String, ByVal orgUnitId As String) As IApplicationOrganizationUnits
            Return CType(Fill(GetType(IApplicationOrganizationUnits), "OrganizationId", orgId, "OrganizationUnitId", orgUnitId), IApplicationOrganizationUnits)
        End Function
        Public Function get_ApplicationOrganizationUnits(ByVal orgId As String, ByVal orgUnitId As String) As IApplicationOrganizationUnits
            Return ApplicationOrganizationUnits(orgId, orgUnitId)
        End Function

        Public ReadOnly Property ApplicationOrganizationUnit(ByVal orgId As String, ByVal orgUnitId As String) As IApplicationOrganizationUnit
            Get
                Return CType(First(ApplicationOrganizationUnits(orgId, orgUnitId)), IApplicationOrganizationUnit)
            End Get
        End Property

        Public Function OrganizationUnit(ByVal orgId As String, ByVal orgUnitId As String) As IApplicationOrganizationUnit
            Return ApplicationOrganizationUnit(orgId, orgUnitId)
        End Function

        ''' <summary>All countries (the ApplicationCountries table).</summary>
        Public ReadOnly Property Countries As IApplicationCountries
            Get
                Return CType(Fill(GetType(IApplicationCountries)), IApplicationCountries)
            End Get
        End Property

        Public ReadOnly Property Country(ByVal countryCode As String) As IApplicationCountry
            Get
                Return CType(First(Fill(GetType(IApplicationCountries), "CountryCode", countryCode)), IApplicationCountry)
            End Get
        End Property

        ''' <summary>A rate structure of a unit: the RateStructures row (OrganizationId, OrganizationUnitId,
        ''' RateStructure, Description).</summary>
        Public ReadOnly Property RateStructure(ByVal orgId As String, ByVal orgUnitId As String, ByVal code As String) As RateStructureInfo
            Get
                Dim t As DataTable = StandIn.Database.Data.Tables("RateStructures")
                If t Is Nothing Then Return Nothing
                For Each r As DataRow In t.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso Convert.ToString(r("OrganizationId")) = orgId AndAlso Convert.ToString(r("OrganizationUnitId")) = orgUnitId AndAlso
                       String.Equals(Convert.ToString(r("RateStructure")), code, StringComparison.OrdinalIgnoreCase) Then
                        Return New RateStructureInfo With {.RateStructure = Convert.ToString(r("RateStructure")), .Description = If(t.Columns.Contains("Description"), Convert.ToString(r("Description")), "")}
                    End If
                Next
                Return Nothing
            End Get
        End Property

        ''' <summary>The package a rate code of a product includes: the RateCodePackageComponents row
        ''' (ProductId, RateStructure, RateCode, PackageProductCode) as (rate structure, rate code, package).</summary>
        Public ReadOnly Property RateCodePackageComponent(ByVal productId As Long, ByVal rateStructure As String, ByVal rateCode As String) As Tuple(Of String, String, String)
            Get
                Dim t As DataTable = StandIn.Database.Data.Tables("RateCodePackageComponents")
                If t Is Nothing Then Return Nothing
                For Each r As DataRow In t.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso Convert.ToString(r("ProductId")) = CStr(productId) AndAlso
                       String.Equals(Convert.ToString(r("RateStructure")), rateStructure, StringComparison.OrdinalIgnoreCase) AndAlso
                       String.Equals(Convert.ToString(r("RateCode")), rateCode, StringComparison.OrdinalIgnoreCase) Then
                        Return Tuple.Create(rateStructure, rateCode, Convert.ToString(r("PackageProductCode")))
                    End If
                Next
                Return Nothing
            End Get
        End Property

        ''' <summary>Nothing is cached, so there is nothing to drop.</summary>
        Public Sub DeleteFromWebProductCache(ByVal productId As Object)
        End Sub

        ''' <summary>The customer linked to an organization unit (its LinkMasterCustomerId / LinkSubCustomerId).</summary>
        Public ReadOnly Property ApplicationOrganizationUnitLinkCustomer(ByVal orgId As String, ByVal orgUnitId As String) As API.CustomerInfo.ICustomer
            Get
                Dim unit As IBusinessObject = ApplicationOrganizationUnit(orgId, orgUnitId)
                If unit Is Nothing Then Return Nothing
                Dim c As IBusinessObjectCollection = Fill(GetType(API.CustomerInfo.ICustomers), "MasterCustomerId", unit.Getter("LinkMasterCustomerId"), "SubCustomerId", unit.Getter("LinkSubCustomerId"))
                Return CType(First(c), API.CustomerInfo.ICustomer)
            End Get
        End Property

        Public ReadOnly Property PhoneStructures(ByVal countryCode As String) As API.CustomerInfo.ICustomerPhoneStructures
            Get
                Return CType(Fill(GetType(API.CustomerInfo.ICustomerPhoneStructures), "CountryCode", countryCode), API.CustomerInfo.ICustomerPhoneStructures)
            End Get
        End Property

        Public Function Currency(ByVal currencyCode As String) As IApplicationCurrency
            Return CType(First(Fill(GetType(IApplicationCurrencies), "CurrencyCode", currencyCode)), IApplicationCurrency)
        End Function

        ''' <summary>The rate from one currency to another in force on a date: the row of
        ''' ApplicationExchangeRates with the latest EffectiveDate not after it.</summary>
        Public Function ExchangeRate(ByVal fromCurrency As String, ByVal toCurrency As String, ByVal onDate As Date) As IApplicationExchangeRate
            Dim c As IBusinessObjectCollection = Fill(GetType(IApplicationExchangeRates), "FromCurrencyCode", fromCurrency, "ToCurrencyCode", toCurrency)
            If c Is Nothing Then Return Nothing
            Return c.Cast(Of IBusinessObject)().
                Where(Function(r) r.Getter("EffectiveDate") Is Nothing OrElse CDate(r.Getter("EffectiveDate")) <= onDate).
                OrderByDescending(Function(r) If(r.Getter("EffectiveDate") Is Nothing, Date.MinValue, CDate(r.Getter("EffectiveDate")))).
                Cast(Of IApplicationExchangeRate)().FirstOrDefault()
        End Function
        Public Function get_ExchangeRate(ByVal fromCurrency As String, ByVal toCurrency As String, ByVal onDate As Date) As IApplicationExchangeRate
            Return ExchangeRate(fromCurrency, toCurrency, onDate)
        End Function

        ''' <summary>The default and member rate structures of an organization unit: the row of
        ''' RateStructureDefaults (OrganizationId, OrganizationUnitId, DefaultRateStructure, MemberRateStructure).</summary>
        Private Function RateStructureDefault(ByVal orgId As String, ByVal orgUnitId As String, ByVal column As String) As RateStructureInfo
            Dim t As DataTable = StandIn.Database.Data.Tables("RateStructureDefaults")
            If t Is Nothing Then Return Nothing
            For Each r As DataRow In t.Rows
                If r.RowState <> DataRowState.Deleted AndAlso Convert.ToString(r("OrganizationId")) = orgId AndAlso Convert.ToString(r("OrganizationUnitId")) = orgUnitId Then
                    Return New RateStructureInfo With {.RateStructure = Convert.ToString(r(column))}
                End If
            Next
            Return Nothing
        End Function

        Public Function DefaultRateStructure(ByVal orgId As String, ByVal orgUnitId As String) As RateStructureInfo
            Return RateStructureDefault(orgId, orgUnitId, "DefaultRateStructure")
        End Function
        Public Function get_DefaultRateStructure(ByVal orgId As String, ByVal orgUnitId As String) As RateStructureInfo
            Return DefaultRateStructure(orgId, orgUnitId)
        End Function

        Public Function MemberRateStructure(ByVal orgId As String, ByVal orgUnitId As String) As RateStructureInfo
            Return RateStructureDefault(orgId, orgUnitId, "MemberRateStructure")
        End Function
        Public Function get_MemberRateStructure(ByVal orgId As String, ByVal orgUnitId As String) As RateStructureInfo
            Return MemberRateStructure(orgId, orgUnitId)
        End Function

        ''' <summary>The web view rows of the products, priced: of the rows of TmarWebProductViewList whose ProductId
        ''' is one of the ids and, when rate structures are given, whose RateStructure is one of them, the one with
        ''' the lowest YourPrice of each product; its amounts (the ...Price columns) converted from the base currency
        ''' to the requested one, on a copy of the row.</summary>
        Public Function GetWebEnabledProductsWithPriceFromCache(ByVal productIds As String(), ByVal rateStructures As String(), ByVal requestedCurrency As String,
                                                               ByVal baseCurrency As String, ByVal listRateStructure As String, ByVal memberRateStructure As String) As API.WebInfo.ITmarWebProductViewList
            Dim c As IBusinessObjectCollection = Fill(GetType(API.WebInfo.ITmarWebProductViewList))
            Dim ids As New HashSet(Of String)((If(productIds, New String() {})).Select(Function(x) x.Trim().Trim("%"c))) ' ids may come as patterns (%id%)
            Dim rates As New HashSet(Of String)(If(rateStructures, New String() {}).Where(Function(x) Not String.IsNullOrEmpty(x)), StringComparer.OrdinalIgnoreCase)
            Dim bc As BusinessObjectCollection = CType(c, BusinessObjectCollection)
            For Each item As IBusinessObject In bc.Items.ToList()
                Dim keep As Boolean = ids.Contains(Convert.ToString(item.Getter("ProductId")))
                If keep AndAlso rates.Count > 0 AndAlso item.Getter("RateStructure") IsNot Nothing Then keep = rates.Contains(Convert.ToString(item.Getter("RateStructure")))
                If Not keep Then bc.Items.Remove(item)
            Next
            Dim best As List(Of IBusinessObject) = bc.Items.GroupBy(Function(i) Convert.ToString(i.Getter("ProductId"))).Select(Function(g) g.OrderBy(Function(i) Convert.ToDecimal(i.Getter("YourPrice"))).First()).ToList()
            bc.Items.Clear()
            bc.Items.AddRange(best)
            Dim rate As Decimal = RateFromBase(baseCurrency, requestedCurrency)
            If rate <> 1D Then
                For Each item As BusinessObject In bc.Items
                    Dim copy As DataRow = item.Row.Table.NewRow()
                    copy.ItemArray = item.Row.ItemArray
                    For Each col As DataColumn In copy.Table.Columns
                        If col.ColumnName.EndsWith("Price") AndAlso Not copy.IsNull(col) Then copy(col) = Math.Round(Convert.ToDecimal(copy(col)) * rate, 2)
                    Next
                    item.Row = copy
                Next
            End If
            Return CType(c, API.WebInfo.ITmarWebProductViewList)
        End Function
        Public Function get_GetWebEnabledProductsWithPriceFromCache(ByVal productIds As String(), ByVal rateStructures As String(), ByVal requestedCurrency As String,
                                                                   ByVal baseCurrency As String, ByVal listRateStructure As String, ByVal memberRateStructure As String) As API.WebInfo.ITmarWebProductViewList
            Return GetWebEnabledProductsWithPriceFromCache(productIds, rateStructures, requestedCurrency, baseCurrency, listRateStructure, memberRateStructure)
        End Function

        ''' <summary>The rate from the base currency to the requested one in force today: 1 when none is requested,
        ''' it is the base currency or no rate is found.</summary>
        Private Function RateFromBase(ByVal baseCurrency As String, ByVal requestedCurrency As String) As Decimal
            If String.IsNullOrEmpty(requestedCurrency) OrElse String.Equals(requestedCurrency, baseCurrency, StringComparison.OrdinalIgnoreCase) Then Return 1D
            Dim er As IApplicationExchangeRate = ExchangeRate(baseCurrency, requestedCurrency, Date.Now)
            Return If(er Is Nothing, 1D, Convert.ToDecimal(CType(er, IBusinessObject).Getter("ExchangeRate")))
        End Function

        ''' <summary>The prices of a product for a rate structure: rows of ProductPrices (ProductId, RateStructure,
        ''' RateCode, Price, CurrencyCode, ...), converted to the requested currency by the exchange rate.</summary>
        Public Function LoadProductPricesFromCacheByCurrency(ByVal productId As String, ByVal rateStructure As String, ByVal baseCurrency As String, ByVal requestedCurrency As String) As List(Of YourPriceItem)
            Dim list As New List(Of YourPriceItem)
            Dim t As DataTable = StandIn.Database.Data.Tables("ProductPrices")
            If t Is Nothing Then Return list
            Dim rate As Decimal = RateFromBase(baseCurrency, requestedCurrency)
            For Each r As DataRow In t.Rows
                If r.RowState = DataRowState.Deleted OrElse Convert.ToString(r("ProductId")) <> productId Then Continue For
                If Not String.IsNullOrEmpty(rateStructure) AndAlso t.Columns.Contains("RateStructure") AndAlso Not String.Equals(Convert.ToString(r("RateStructure")), rateStructure, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim item As New YourPriceItem
                For Each p As Reflection.PropertyInfo In GetType(YourPriceItem).GetProperties()
                    If t.Columns.Contains(p.Name) AndAlso Not r.IsNull(p.Name) AndAlso p.CanWrite Then p.SetValue(item, StandIn.ObjectSupport.ConvertTo(Of Object)(Convert.ChangeType(r(p.Name), If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType), Globalization.CultureInfo.InvariantCulture)))
                Next
                item.PriceInBaseCurrency = item.Price
                item.Price = Math.Round(item.Price * rate, 2)
                If Not String.IsNullOrEmpty(requestedCurrency) Then item.CurrencyCode = requestedCurrency
                list.Add(item)
            Next
            Return list
        End Function
        Public ReadOnly Property LoadProductPricesFromCache(ByVal productId As String, ByVal rateStructure As String) As List(Of YourPriceItem)
            Get
                Return LoadProductPricesFromCacheByCurrency(productId, rateStructure, Nothing, Nothing)
            End Get
        End Property

        Public Function get_LoadProductPricesFromCacheByCurrency(ByVal productId As String, ByVal rateStructure As String, ByVal baseCurrency As String, ByVal requestedCurrency As String) As List(Of YourPriceItem)
            Return LoadProductPricesFromCacheByCurrency(productId, rateStructure, baseCurrency, requestedCurrency)
        End Function

        Public Function ProductPricingList(ByVal productId As Long, Optional ByVal rateStructure As String = Nothing) As API.ProductInfo.IProductPricingList
            Return CType(Fill(GetType(API.ProductInfo.IProductPricingList), "ProductId", productId, "RateStructure", rateStructure), API.ProductInfo.IProductPricingList)
        End Function

        ''' <summary>Name/value rows of a product's components or icons: the rows of ProductComponents /
        ''' ProductIcons whose ProductId is the product's.</summary>
        Private Function Returns(ByVal table As String, ByVal productId As String) As APIReturnCollection
            Dim result As New APIReturnCollection
            Dim t As DataTable = StandIn.Database.Data.Tables(table)
            If t Is Nothing Then Return result
            For Each r As DataRow In t.Rows
                If r.RowState = DataRowState.Deleted OrElse Convert.ToString(r("ProductId")) <> productId Then Continue For
                Dim v As New APIReturnValues
                For Each col As DataColumn In t.Columns
                    v.Add(New APIReturnValue With {.PropertyName = col.ColumnName, .PropertyValue = If(r.IsNull(col), Nothing, r(col))})
                Next
                result.Add(v)
            Next
            Return result
        End Function

        Public Function GetProductComponentsFromCache(ByVal productId As String, Optional ByVal refresh As Boolean = False) As APIReturnCollection
            Return Returns("ProductComponents", productId)
        End Function

        Public Function GetProductIconsFromCache(ByVal productId As String, Optional ByVal refresh As Boolean = False) As APIReturnCollection
            Return Returns("ProductIcons", productId)
        End Function

        ''' <summary>The product discounts shown on the web: rows of ProductDiscounts of the unit.</summary>
        Public Function ProductDiscountsForWeb(ByVal orgId As String, ByVal orgUnitId As String) As IEnumerable(Of DiscountDTO)
            Return Discounts(orgId, orgUnitId).Where(Function(d) d.CanDisplayOnline)
        End Function

        Public Function ProductDiscountsForProduct(ByVal orgId As String, ByVal orgUnitId As String, ByVal subsystem As String, ByVal parentProduct As String, ByVal productCode As String) As IEnumerable(Of DiscountDTO)
            Return Discounts(orgId, orgUnitId).Where(Function(d) String.Equals(d.Subsystem, subsystem, StringComparison.OrdinalIgnoreCase) AndAlso
                                                         (String.IsNullOrEmpty(d.ParentProduct) OrElse d.ParentProduct = parentProduct) AndAlso
                                                         (String.IsNullOrEmpty(d.ProductCode) OrElse d.ProductCode = productCode))
        End Function

        Private Function Discounts(ByVal orgId As String, ByVal orgUnitId As String) As List(Of DiscountDTO)
            Dim list As New List(Of DiscountDTO)
            Dim t As DataTable = StandIn.Database.Data.Tables("ProductDiscounts")
            If t Is Nothing Then Return list
            For Each r As DataRow In t.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                If t.Columns.Contains("OrganizationId") AndAlso Convert.ToString(r("OrganizationId")) <> orgId Then Continue For
                If t.Columns.Contains("OrganizationUnitId") AndAlso Convert.ToString(r("OrganizationUnitId")) <> orgUnitId Then Continue For
                Dim d As New DiscountDTO
                For Each p As Reflection.PropertyInfo In GetType(DiscountDTO).GetProperties()
                    If t.Columns.Contains(p.Name) AndAlso Not r.IsNull(p.Name) Then p.SetValue(d, Convert.ChangeType(r(p.Name), If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType), Globalization.CultureInfo.InvariantCulture))
                Next
                list.Add(d)
            Next
            Return list
        End Function

    End Module

    <Serializable()> Public Class RateStructureInfo
        Public Property RateStructure As String
        Public Property Description As String
    End Class

    <Serializable()> Public Class YourPriceItem
        Public Property ProductId As Long
        Public Property RateStructure As String
        Public Property RateStructureDescr As String
        Public Property RateCode As String
        Public Property RateCodeDescr As String
        Public Property RateCodeSortOrder As Integer
        Public Property IsDefault As Boolean
        Public Property CurrencyCode As String
        Public Property Price As Decimal
        Public Property PriceInBaseCurrency As Decimal
        Public Property PriceEndDate As Date?
        Public Property PaymentFrequency As String
        Public Property NoOfUnit As Integer
        Public Property MaxBadges As Integer
        Public Property ComparisonPrice As Decimal
    End Class

    <Serializable()> Public Class DiscountDTO
        Public Property DiscountId As Long
        Public Property Subsystem As String
        Public Property ProductClassCode As String
        Public Property ParentProduct As String
        Public Property ProductCode As String
        Public Property Description As String
        Public Property Percentage As Decimal
        Public Property QuantityFrom As Integer
        Public Property QuantityTo As Integer
        Public Property ActiveFlag As Boolean
        Public Property CanDisplayOnline As Boolean
    End Class

    <Serializable()> Public Class APIReturnValue
        Public Property PropertyName As String
        Public Property PropertyValue As Object
    End Class

    <Serializable()> Public Class APIReturnValues
        Inherits List(Of APIReturnValue)
    End Class

    <Serializable()> Public Class APIReturnCollection
        Inherits List(Of APIReturnValues)
    End Class

End Namespace

Namespace CALNENIX.API.ApplicationInfo

    ''' <summary>The organization's base currency (ApplicationOrganizations.CurrencyCode) and conversion of
    ''' base amounts by the exchange rates.</summary>
    Public Class MultiCurrency
        Private ReadOnly _org As String, _unit As String
        Public Sub New(ByVal orgId As String, ByVal orgUnitId As String)
            _org = orgId : _unit = orgUnitId
        End Sub
        Public ReadOnly Property BaseCurrency As String
            Get
                Dim o As IApplicationOrganization = CachedApplicationData.ApplicationDataCache.ApplicationOrganization(_org)
                Return If(o Is Nothing, "", Convert.ToString(CType(o, IBusinessObject).Getter("CurrencyCode")))
            End Get
        End Property
        Public ReadOnly Property BaseCurrencySymbol As String
            Get
                Dim c As IApplicationCurrency = CachedApplicationData.ApplicationDataCache.Currency(BaseCurrency)
                Return If(c Is Nothing, "", Convert.ToString(CType(c, IBusinessObject).Getter("CurrencySymbol")))
            End Get
        End Property
        Public Function ConvertBaseAmount(ByVal amount As Decimal, ByVal currencyCode As String) As Decimal
            If String.Equals(currencyCode, BaseCurrency, StringComparison.OrdinalIgnoreCase) Then Return amount
            Dim er As IApplicationExchangeRate = CachedApplicationData.ApplicationDataCache.ExchangeRate(BaseCurrency, currencyCode, Date.Now)
            If er Is Nothing Then Return amount
            Return Math.Round(amount * Convert.ToDecimal(CType(er, IBusinessObject).Getter("ExchangeRate")), 2)
        End Function
    End Class

End Namespace
