' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.ExhibitionInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.ExhibitionInfo

    Public Interface IExhibitionProductBooth
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ExhibitionProductBoothId As String
        Property OrderNumber As String
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.ExhibitionInfo

    <Serializable()>
    Partial Public Class ExhibitionProductBooth
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth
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
        Private Property IExhibitionProductBooth_ExhibitionProductBoothId As String Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.ExhibitionProductBoothId
            Get
                Return S.Value(Of String)(Me, "ExhibitionProductBoothId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ExhibitionProductBoothId", value)
            End Set
        End Property
        Private Property IExhibitionProductBooth_OrderNumber As String Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
    End Class

End Namespace
