' Stand-in: the platform's base business classes of MembershipInfo that the user layer inherits
' (constructors only here; other members in Partial files).

Namespace CALNENIX.API.Base.MembershipInfo

    <Serializable()>
    Partial Public Class MembershipCount
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipCount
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
    Partial Public Class MembershipDirSetup
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDirSetup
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
    Partial Public Class MembershipDirSetupList
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDirSetupList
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
    Partial Public Class MembershipDirSetupResult
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDirSetupResult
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
    Partial Public Class MembershipDirSetupSearch
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDirSetupSearch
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
    Partial Public Class MembershipDuesSchedule
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDuesSchedule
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
    Partial Public Class MembershipDuesScheduleDetail
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDuesScheduleDetail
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
    Partial Public Class MembershipDuesScheduleDetailAssociate
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDuesScheduleDetailAssociate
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
    Partial Public Class MembershipDuesScheduleDetails
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDuesScheduleDetails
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
    Partial Public Class MembershipDuesSchedules
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipDuesSchedules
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
    Partial Public Class MembershipGroup
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipGroup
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
    Partial Public Class MembershipGroupDetail
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipGroupDetail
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
    Partial Public Class MembershipGroupDetails
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipGroupDetails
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
    Partial Public Class MembershipGroups
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipGroups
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
    Partial Public Class MembershipProduct
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipProduct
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
    Partial Public Class MembershipProductPostalLink
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipProductPostalLink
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
    Partial Public Class MembershipProductPostalLinks
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipProductPostalLinks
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
    Partial Public Class MembershipProducts
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipProducts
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
    Partial Public Class MembershipRateSubscription
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipRateSubscription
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
    Partial Public Class MembershipRateSubscriptions
        Inherits CALNENIX.API.Generated.MembershipInfo.MembershipRateSubscriptions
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
