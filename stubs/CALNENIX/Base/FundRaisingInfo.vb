' Stand-in: the platform's base business classes of FundRaisingInfo that the user layer inherits
' (constructors only here; other members in Partial files).

Namespace CALNENIX.API.Base.FundRaisingInfo

    <Serializable()>
    Partial Public Class FundRaisingAppeal
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingAppeal
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingAppealActivity
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingAppealActivity
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingAppealPremium
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingAppealPremium
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingAppeals
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingAppeals
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingAuctionItem
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingAuctionItem
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingAuctionItemDefault
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingAuctionItemDefault
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCampaign
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCampaign
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCampaigns
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCampaigns
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCapabilityScores
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCapabilityScores
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCredit
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCredit
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCredits
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCredits
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCustomer
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCustomer
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCustomerGoal
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCustomerGoal
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCustomerSolicitorTeam
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCustomerSolicitorTeam
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCustomerSolicitorTeams
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCustomerSolicitorTeams
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingCustomers
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingCustomers
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventAccount
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventAccount
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventBudget
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudget
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventBudgetDetail
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgetDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventBudgetExpense
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgetExpense
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventBudgetTemplate
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgetTemplate
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventBudgetTemplateDetail
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventBudgetTemplateDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventCommittee
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventCommittee
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventCommitteeMember
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventCommitteeMember
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventDefaultMap
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventDefaultMap
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventDetail
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventForecast
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventForecast
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventForecasts
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventForecasts
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventInviteList
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventInviteList
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventInviteListDetail
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventInviteListDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventMaster
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventMaster
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventProduct
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventProduct
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventProductMap
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventProductMap
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventRegistrant
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventRegistrant
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventRegistrantDetail
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventRegistrantDetail
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventRegistrants
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventRegistrants
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventRelatedCustomer
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventRelatedCustomer
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventTask
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventTask
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventTaskActivity
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventTaskActivity
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventTeam
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventTeam
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventTeamLink
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventTeamLink
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingEventTeamLinks
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingEventTeamLinks
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingFund
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingFund
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingFundProductAccountDefault
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingFundProductAccountDefault
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingFunds
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingFunds
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingHouseholdCredit
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingHouseholdCredit
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingMovesPlanTaskTemplate
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingMovesPlanTaskTemplate
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingMovesPlanTemplates
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingMovesPlanTemplates
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingSolicitor
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingSolicitor
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingSolicitorGoal
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingSolicitorGoal
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingTeam
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingTeam
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class FundRaisingTeams
        Inherits CALNENIX.API.Generated.FundRaisingInfo.FundRaisingTeams
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

End Namespace
