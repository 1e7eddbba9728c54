' Stand-in: the platform's base business classes of NotificationServiceInfo that the user layer inherits
' (constructors only here; other members in Partial files).

Namespace CALNENIX.API.Base.NotificationServiceInfo

    <Serializable()>
    Partial Public Class NotificationserviceNotification
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotification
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
    Partial Public Class NotificationserviceNotificationAlternateTemplates
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationAlternateTemplates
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
    Partial Public Class NotificationserviceNotificationDetail
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationDetail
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
    Partial Public Class NotificationserviceNotificationFooters
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationFooters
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
    Partial Public Class NotificationserviceNotificationHeaders
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationHeaders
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
    Partial Public Class NotificationserviceNotificationSentMessage
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationSentMessage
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
    Partial Public Class NotificationserviceNotificationSentMessages
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationSentMessages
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
    Partial Public Class NotificationserviceNotificationWorkflowMetadata
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationWorkflowMetadata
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
    Partial Public Class NotificationserviceNotifications
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotifications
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
