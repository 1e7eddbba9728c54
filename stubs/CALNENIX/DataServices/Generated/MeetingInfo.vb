' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.MeetingInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.MeetingInfo

    Public Interface IMeetingProduct
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property EndDate As Date
        Property StartDate As Date
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.MeetingInfo

    Partial Public Class MeetingProduct
        Implements Global.CALNENIX.API.MeetingInfo.IMeetingProduct
        Private Property IMeetingProduct_EndDate As Date Implements Global.CALNENIX.API.MeetingInfo.IMeetingProduct.EndDate
            Get
                Return S.Value(Of Date)(Me, "EndDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "EndDate", value)
            End Set
        End Property
        Private Property IMeetingProduct_StartDate As Date Implements Global.CALNENIX.API.MeetingInfo.IMeetingProduct.StartDate
            Get
                Return S.Value(Of Date)(Me, "StartDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "StartDate", value)
            End Set
        End Property
    End Class

End Namespace
