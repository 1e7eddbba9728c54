' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.DigitalContentDeliveryInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.DigitalContentDeliveryInfo

    Public Interface IDigitalContentDeliverySetup
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AccessDownloadFlag As Boolean
        Property AccessViewFlag As Boolean
        Property AllowPrintFlag As Boolean
        Property AllowedTimeToDownload As Integer
        Property ContentSize As String
        Property ContentSourceCodeString As String
        Property ContentTypeCodeString As String
        Property CopyrightText As String
        Property Description As String
        Property DisplayCopyrightAccessFlag As Boolean
        Property DisplayCopyrightFlag As Boolean
        Property DisplayWatermarkFlag As Boolean
        Property DocumentTitle As String
        Property DownloadsAllowed As Long
        Property FileId As Long
        Property FileName As String
        Property LimitedDownloadsFlag As Boolean
        Property ProductId As Long
        Property TimeToDownloadUnitCodeString As String
        Property ValidFrom As Date
        Property ValidTo As Date
        Property WatermarkText As String
    End Interface

    Public Interface IDigitalContentDeliverySetupList
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.DigitalContentDeliveryInfo

    <Serializable()>
    Partial Public Class DigitalContentDeliverySetup
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup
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
        Private Property IDigitalContentDeliverySetup_AccessDownloadFlag As Boolean Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.AccessDownloadFlag
            Get
                Return S.Value(Of Boolean)(Me, "AccessDownloadFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AccessDownloadFlag", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_AccessViewFlag As Boolean Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.AccessViewFlag
            Get
                Return S.Value(Of Boolean)(Me, "AccessViewFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AccessViewFlag", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_AllowPrintFlag As Boolean Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.AllowPrintFlag
            Get
                Return S.Value(Of Boolean)(Me, "AllowPrintFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "AllowPrintFlag", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_AllowedTimeToDownload As Integer Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.AllowedTimeToDownload
            Get
                Return S.Value(Of Integer)(Me, "AllowedTimeToDownload")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "AllowedTimeToDownload", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_ContentSize As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.ContentSize
            Get
                Return S.Value(Of String)(Me, "ContentSize")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ContentSize", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_ContentSourceCodeString As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.ContentSourceCodeString
            Get
                Return S.Value(Of String)(Me, "ContentSourceCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ContentSourceCodeString", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_ContentTypeCodeString As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.ContentTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ContentTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ContentTypeCodeString", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_CopyrightText As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.CopyrightText
            Get
                Return S.Value(Of String)(Me, "CopyrightText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CopyrightText", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_Description As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_DisplayCopyrightAccessFlag As Boolean Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.DisplayCopyrightAccessFlag
            Get
                Return S.Value(Of Boolean)(Me, "DisplayCopyrightAccessFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DisplayCopyrightAccessFlag", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_DisplayCopyrightFlag As Boolean Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.DisplayCopyrightFlag
            Get
                Return S.Value(Of Boolean)(Me, "DisplayCopyrightFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DisplayCopyrightFlag", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_DisplayWatermarkFlag As Boolean Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.DisplayWatermarkFlag
            Get
                Return S.Value(Of Boolean)(Me, "DisplayWatermarkFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "DisplayWatermarkFlag", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_DocumentTitle As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.DocumentTitle
            Get
                Return S.Value(Of String)(Me, "DocumentTitle")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DocumentTitle", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_DownloadsAllowed As Long Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.DownloadsAllowed
            Get
                Return S.Value(Of Long)(Me, "DownloadsAllowed")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "DownloadsAllowed", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_FileId As Long Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.FileId
            Get
                Return S.Value(Of Long)(Me, "FileId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "FileId", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_FileName As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.FileName
            Get
                Return S.Value(Of String)(Me, "FileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FileName", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_LimitedDownloadsFlag As Boolean Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.LimitedDownloadsFlag
            Get
                Return S.Value(Of Boolean)(Me, "LimitedDownloadsFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "LimitedDownloadsFlag", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_ProductId As Long Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.ProductId
            Get
                Return S.Value(Of Long)(Me, "ProductId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "ProductId", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_TimeToDownloadUnitCodeString As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.TimeToDownloadUnitCodeString
            Get
                Return S.Value(Of String)(Me, "TimeToDownloadUnitCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "TimeToDownloadUnitCodeString", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_ValidFrom As Date Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.ValidFrom
            Get
                Return S.Value(Of Date)(Me, "ValidFrom")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ValidFrom", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_ValidTo As Date Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.ValidTo
            Get
                Return S.Value(Of Date)(Me, "ValidTo")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ValidTo", value)
            End Set
        End Property
        Private Property IDigitalContentDeliverySetup_WatermarkText As String Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup.WatermarkText
            Get
                Return S.Value(Of String)(Me, "WatermarkText")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "WatermarkText", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class DigitalContentDeliverySetupList
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList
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
        Private ReadOnly Property IDigitalContentDeliverySetupList_Item(ByVal index As Integer) As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup)
            End Get
        End Property
        Private Sub IDigitalContentDeliverySetupList_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IDigitalContentDeliverySetupList_First() As Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup Implements Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetupList.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.DigitalContentDeliveryInfo.IDigitalContentDeliverySetup)
        End Function
    End Class

End Namespace
