' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.CertificationInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.CertificationInfo

    Public Interface ICertificationCustomerCertification
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ApplicationDate As Date
        Property CertificationCodeString As String
        Property CertificationCompletionDate As Date
        Property CertificationExpirationDate As Date
        Property CertificationId As Long
        Property CertificationInfo As Global.CALNENIX.API.Core.ICode
        Property CertificationStatusCode As Global.CALNENIX.API.Core.ICode
        Property CertificationStatusCodeString As String
        Property ProcessExpirationDate As Date
        Property Requirements As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirements
    End Interface

    Public Interface ICertificationCustomerCertifications
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification
    End Interface

    Public Interface ICertificationCustomerRequirement
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Details As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetails
        Property NthWithinOption As Long
        Property RequirementDescription As String
        Property RequirementIdString As String
        Property RequirementSatisfiedDate As Date
        Property RequirementStatusCodeString As String
    End Interface

    Public Interface ICertificationCustomerRequirementDetail
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property CompletedDate As Date
        Property CompletedFlag As Boolean
        Property Description As String
        Property OptionNumber As Integer
    End Interface

    Public Interface ICertificationCustomerRequirementDetails
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail
        Function First() As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail
    End Interface

    Public Interface ICertificationCustomerRequirements
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement
        Function First() As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.CertificationInfo

    Partial Public Class CertificationCustomerCertification
        Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification
        Private Property ICertificationCustomerCertification_ApplicationDate As Date Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.ApplicationDate
            Get
                Return S.Value(Of Date)(Me, "ApplicationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ApplicationDate", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_CertificationCodeString As String Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.CertificationCodeString
            Get
                Return S.Value(Of String)(Me, "CertificationCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CertificationCodeString", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_CertificationCompletionDate As Date Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.CertificationCompletionDate
            Get
                Return S.Value(Of Date)(Me, "CertificationCompletionDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CertificationCompletionDate", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_CertificationExpirationDate As Date Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.CertificationExpirationDate
            Get
                Return S.Value(Of Date)(Me, "CertificationExpirationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CertificationExpirationDate", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_CertificationId As Long Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.CertificationId
            Get
                Return S.Value(Of Long)(Me, "CertificationId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "CertificationId", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_CertificationInfo As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.CertificationInfo
            Get
                Return S.Code(Me, "CertificationInfo")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CertificationInfo", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_CertificationStatusCode As Global.CALNENIX.API.Core.ICode Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.CertificationStatusCode
            Get
                Return S.Code(Me, "CertificationStatusCode")
            End Get
            Set(ByVal value As Global.CALNENIX.API.Core.ICode)
                S.SetValue(Me, "CertificationStatusCode", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_CertificationStatusCodeString As String Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.CertificationStatusCodeString
            Get
                Return S.Value(Of String)(Me, "CertificationStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "CertificationStatusCodeString", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_ProcessExpirationDate As Date Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.ProcessExpirationDate
            Get
                Return S.Value(Of Date)(Me, "ProcessExpirationDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "ProcessExpirationDate", value)
            End Set
        End Property
        Private Property ICertificationCustomerCertification_Requirements As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirements Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification.Requirements
            Get
                Return CType(S.Children(Me, "Requirements", GetType(Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirements)), Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirements)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirements)
                S.SetRelated(Me, "Requirements", value)
            End Set
        End Property
    End Class

    Partial Public Class CertificationCustomerCertifications
        Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertifications
        Private ReadOnly Property ICertificationCustomerCertifications_Item(ByVal index As Integer) As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertifications.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification)
            End Get
        End Property
        Private Sub ICertificationCustomerCertifications_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertifications.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function ICertificationCustomerCertifications_First() As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertifications.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CertificationInfo.ICertificationCustomerCertification)
        End Function
    End Class

    <Serializable()>
    Partial Public Class CertificationCustomerRequirement
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement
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
        Private Property ICertificationCustomerRequirement_Details As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetails Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement.Details
            Get
                Return CType(S.Children(Me, "Details", GetType(Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetails)), Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetails)
            End Get
            Set(ByVal value As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetails)
                S.SetRelated(Me, "Details", value)
            End Set
        End Property
        Private Property ICertificationCustomerRequirement_NthWithinOption As Long Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement.NthWithinOption
            Get
                Return S.Value(Of Long)(Me, "NthWithinOption")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "NthWithinOption", value)
            End Set
        End Property
        Private Property ICertificationCustomerRequirement_RequirementDescription As String Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement.RequirementDescription
            Get
                Return S.Value(Of String)(Me, "RequirementDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RequirementDescription", value)
            End Set
        End Property
        Private Property ICertificationCustomerRequirement_RequirementIdString As String Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement.RequirementIdString
            Get
                Return S.Value(Of String)(Me, "RequirementIdString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RequirementIdString", value)
            End Set
        End Property
        Private Property ICertificationCustomerRequirement_RequirementSatisfiedDate As Date Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement.RequirementSatisfiedDate
            Get
                Return S.Value(Of Date)(Me, "RequirementSatisfiedDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "RequirementSatisfiedDate", value)
            End Set
        End Property
        Private Property ICertificationCustomerRequirement_RequirementStatusCodeString As String Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement.RequirementStatusCodeString
            Get
                Return S.Value(Of String)(Me, "RequirementStatusCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "RequirementStatusCodeString", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CertificationCustomerRequirementDetail
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail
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
        Private Property ICertificationCustomerRequirementDetail_CompletedDate As Date Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail.CompletedDate
            Get
                Return S.Value(Of Date)(Me, "CompletedDate")
            End Get
            Set(ByVal value As Date)
                S.SetValue(Me, "CompletedDate", value)
            End Set
        End Property
        Private Property ICertificationCustomerRequirementDetail_CompletedFlag As Boolean Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail.CompletedFlag
            Get
                Return S.Value(Of Boolean)(Me, "CompletedFlag")
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "CompletedFlag", value)
            End Set
        End Property
        Private Property ICertificationCustomerRequirementDetail_Description As String Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
        Private Property ICertificationCustomerRequirementDetail_OptionNumber As Integer Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail.OptionNumber
            Get
                Return S.Value(Of Integer)(Me, "OptionNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "OptionNumber", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class CertificationCustomerRequirementDetails
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetails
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
        Private ReadOnly Property ICertificationCustomerRequirementDetails_Item(ByVal index As Integer) As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetails.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail)
            End Get
        End Property
        Private Function ICertificationCustomerRequirementDetails_First() As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetails.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirementDetail)
        End Function
    End Class

    <Serializable()>
    Partial Public Class CertificationCustomerRequirements
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirements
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
        Private ReadOnly Property ICertificationCustomerRequirements_Item(ByVal index As Integer) As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirements.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement)
            End Get
        End Property
        Private Function ICertificationCustomerRequirements_First() As Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement Implements Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirements.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.CertificationInfo.ICertificationCustomerRequirement)
        End Function
    End Class

End Namespace
