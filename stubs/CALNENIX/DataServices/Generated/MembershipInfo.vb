' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.MembershipInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.MembershipInfo

    Public Interface IMembershipRateSubscription
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property EffectiveBeginDate As Date
        Property EffectiveEndDate As Date
        Property SubProductId As Long
        Property SubscriptionProduct As Global.CALNENIX.API.ProductInfo.IProduct
    End Interface

    Public Interface IMembershipRateSubscriptions
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription
        Function FindObject(ByVal p0 As String, ByVal p1 As Object) As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription
        Function First() As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.MembershipInfo

    Partial Public Class MembershipRateSubscription
        Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription
        Private Property IMembershipRateSubscription_EffectiveBeginDate As Date Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription.EffectiveBeginDate
            Get
                Return S.Value(Of Date)(Me, "EffectiveBeginDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "EffectiveBeginDate", value)
            End Set
        End Property
        Private Property IMembershipRateSubscription_EffectiveEndDate As Date Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription.EffectiveEndDate
            Get
                Return S.Value(Of Date)(Me, "EffectiveEndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "EffectiveEndDate", value)
            End Set
        End Property
        Private Property IMembershipRateSubscription_SubProductId As Long Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription.SubProductId
            Get
                Return S.Value(Of Long)(Me, "SubProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "SubProductId", value)
            End Set
        End Property
        Private Property IMembershipRateSubscription_SubscriptionProduct As Global.CALNENIX.API.ProductInfo.IProduct Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription.SubscriptionProduct
            Get
                Return CType(S.Related(Me, "SubscriptionProduct", GetType(Global.CALNENIX.API.ProductInfo.IProduct)), Global.CALNENIX.API.ProductInfo.IProduct)
            End Get
            Set(ByVal value As Global.CALNENIX.API.ProductInfo.IProduct)
                S.SetRelated(Me, "SubscriptionProduct", value)
            End Set
        End Property
    End Class

    Partial Public Class MembershipRateSubscriptions
        Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions
        Private ReadOnly Property IMembershipRateSubscriptions_Item(ByVal index As Integer) As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription)
            End Get
        End Property
        Private Function IMembershipRateSubscriptions_FindObject(ByVal p0 As String, ByVal p1 As Object) As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions.FindObject
            Return CType(S.FindObject(Me, p0, p1), Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription)
        End Function
        Private Function IMembershipRateSubscriptions_First() As Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription Implements Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscriptions.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.MembershipInfo.IMembershipRateSubscription)
        End Function
    End Class

End Namespace
