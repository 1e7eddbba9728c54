' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.ExhibitionInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.ExhibitionInfo

    Public Interface IExhibitionProductBooth
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AdjustmentSquareUnits As Decimal
        Property BoothNumber As String
        Property BoothTypeCodeString As String
        Property ExhibitionProductBoothId As String
        Property FreeBadges As Integer
        Property Length As Decimal
        Property LocationString As String
        Property OrderNumber As String
        Property SquareUnits As Decimal
        Property Width As Decimal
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
        Private Property IExhibitionProductBooth_AdjustmentSquareUnits As Decimal Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.AdjustmentSquareUnits
            Get
                Return S.Value(Of Decimal)(Me, "AdjustmentSquareUnits")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "AdjustmentSquareUnits", value)
            End Set
        End Property
        Private Property IExhibitionProductBooth_BoothNumber As String Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.BoothNumber
            Get
                Return S.Value(Of String)(Me, "BoothNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BoothNumber", value)
            End Set
        End Property
        Private Property IExhibitionProductBooth_BoothTypeCodeString As String Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.BoothTypeCodeString
            Get
                Return S.Value(Of String)(Me, "BoothTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "BoothTypeCodeString", value)
            End Set
        End Property
        Private Property IExhibitionProductBooth_ExhibitionProductBoothId As String Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.ExhibitionProductBoothId
            Get
                Return S.Value(Of String)(Me, "ExhibitionProductBoothId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ExhibitionProductBoothId", value)
            End Set
        End Property
        Private Property IExhibitionProductBooth_FreeBadges As Integer Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.FreeBadges
            Get
                Return S.Value(Of Integer)(Me, "FreeBadges")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "FreeBadges", value)
            End Set
        End Property
        Private Property IExhibitionProductBooth_Length As Decimal Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.Length
            Get
                Return S.Value(Of Decimal)(Me, "Length")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "Length", value)
            End Set
        End Property
        Private Property IExhibitionProductBooth_LocationString As String Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.LocationString
            Get
                Return S.Value(Of String)(Me, "LocationString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "LocationString", value)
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
        Private Property IExhibitionProductBooth_SquareUnits As Decimal Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.SquareUnits
            Get
                Return S.Value(Of Decimal)(Me, "SquareUnits")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "SquareUnits", value)
            End Set
        End Property
        Private Property IExhibitionProductBooth_Width As Decimal Implements Global.CALNENIX.API.ExhibitionInfo.IExhibitionProductBooth.Width
            Get
                Return S.Value(Of Decimal)(Me, "Width")
            End Get
            Set(ByVal value As Decimal)
                S.SetValue(Me, "Width", value)
            End Set
        End Property
    End Class

    ''' <summary>The list the related ExhibitionProductBooth items are read from.</summary>
    <Serializable()>
    Partial Public Class ExhibitionProductBooths
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
    End Class

End Namespace
