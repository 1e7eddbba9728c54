' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.SubscriptionInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.SubscriptionInfo

    Public Interface ISubscriptionProduct
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property DigitalEditionFlag As Boolean
        Property PrintEditionFlag As Boolean
        Property ProductId As Integer
        Property ShortName As String
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.SubscriptionInfo

    <Serializable()>
    Partial Public Class SubscriptionProduct
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct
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
        Private Property ISubscriptionProduct_DigitalEditionFlag As Boolean Implements Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct.DigitalEditionFlag
            Get
                Return S.Value(Of Boolean)(Me, "DigitalEditionFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DigitalEditionFlag", value)
            End Set
        End Property
        Private Property ISubscriptionProduct_PrintEditionFlag As Boolean Implements Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct.PrintEditionFlag
            Get
                Return S.Value(Of Boolean)(Me, "PrintEditionFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "PrintEditionFlag", value)
            End Set
        End Property
        Private Property ISubscriptionProduct_ProductId As Integer Implements Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct.ProductId
            Get
                Return S.Value(Of Integer)(Me, "ProductId")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property ISubscriptionProduct_ShortName As String Implements Global.CALNENIX.API.SubscriptionInfo.ISubscriptionProduct.ShortName
            Get
                Return S.Value(Of String)(Me, "ShortName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ShortName", value)
            End Set
        End Property
    End Class

End Namespace
