' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.FundRaisingInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.FundRaisingInfo

    Public Interface IFundRaisingAppealPremium
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property FairMarketValue As Decimal
        Property ProductId As Long
        Property ProductShortName As String
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.FundRaisingInfo

    <Serializable()>
    Partial Public Class FundRaisingAppealPremium
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium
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
        Private Property IFundRaisingAppealPremium_FairMarketValue As Decimal Implements Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium.FairMarketValue
            Get
                Return S.Value(Of Decimal)(Me, "FairMarketValue")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "FairMarketValue", value)
            End Set
        End Property
        Private Property IFundRaisingAppealPremium_ProductId As Long Implements Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property IFundRaisingAppealPremium_ProductShortName As String Implements Global.CALNENIX.API.FundRaisingInfo.IFundRaisingAppealPremium.ProductShortName
            Get
                Return S.Value(Of String)(Me, "ProductShortName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ProductShortName", value)
            End Set
        End Property
    End Class

End Namespace
