' Declares serializable notification-service business types that sit directly on classes from the
' CALNENIX.API Generated and Base namespaces and add almost nothing of their own. Most come in
' pairs of a plural collection type and a singular item type. The collection types are built from
' OrgId and OrgUnitId or from a Name with a parent IBusinessObject. The item types are built from
' an IBusinessObjectCollection container, a container with a DataRow, or an ISchema. Every
' collection type here overrides InitializeSchema so that, once the base has set up its schema,
' the schema's DatabaseObjectType is switched to StoredProcedure.
Imports System.Data
Imports System
Imports System.ComponentModel
Imports System.Runtime
Imports ApplicationLog = CALNENIX.Shared.ApplicationLog
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.NotificationServiceInfo

Namespace NotificationServiceInfo

#Region "NotificationService"

#Region "Class Declaration"

    ''' <summary>
    ''' A collection type whose only logic beyond its constructors is the schema override.
    ''' &lt;Serializable()&gt; is repeated on every class because SerializableAttribute is not
    ''' inherited, so a subclass without it could not be serialized even when its base can.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationTestRecipients
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationTestRecipients

        ''' <summary>
        ''' Once a class declares any constructor, VB stops generating the parameterless one, so it
        ''' is written out for callers that create an empty collection.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructors are never inherited in VB, so each base overload that callers need, like
        ''' this OrgId and OrgUnitId one, has to be redeclared and passed through unchanged.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        ''' <summary>
        ''' Hands the Name and the parent IBusinessObject to the base untouched; no validation or
        ''' Nothing check happens in this class.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' The serialization runtime restores an ISerializable object by calling this exact
        ''' signature on the concrete type, so without this forwarder a serialized instance of the
        ''' subclass could not be rebuilt.
        ''' </summary>
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' The base builds the schema first and only DatabaseObjectType is then replaced, so every
        ''' other base setting survives; assigning before MyBase.InitializeSchema could have the
        ''' value undone by the base.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            ' A local alias of Me.Schema only; VB identifiers are case-insensitive, so tschema on
            ' the next line is this same variable.
            Dim tSchema as Core.ISchema = Me.Schema
            ' After this, the schema reports a stored procedure as its database object type,
            ' whatever the base had chosen.
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class   ' Class NotificationserviceNotificationTestRecipients

    ''' <summary>
    ''' The item type paired with the collection above; it overrides nothing, so its schema keeps
    ''' exactly what the base class sets up.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationTestRecipient
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationTestRecipient

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Forwards the owning IBusinessObjectCollection as given; whether Nothing is accepted is
        ''' left to the base.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Both the container and the DataRow pass straight through, so reading the row's values is
        ''' entirely the base's job.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Lets callers that hold only an ISchema create this subtype, with no container involved.
        ''' </summary>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Needed on this concrete type for the same deserialization reason as on the collection
        ''' classes.
        ''' </summary>
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' A collection in the same pattern; its only behavior of its own is the stored-procedure
    ''' schema setting below.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationProcessList
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationProcessList

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Same order as the other collections: base schema setup, then DatabaseObjectType forced
        ''' to StoredProcedure.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class   ' Class NotificationserviceNotificationProcessList

    ''' <summary>
    ''' The item type for the process list; it has constructors only, all forwarding to the
    ''' Generated base.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationProcess
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationProcess

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' Another collection of the same shape; callers pick between the OrgId/OrgUnitId and the
    ''' Name/parent constructors, and both end in the base.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationProcessDetails
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationProcessDetails

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Leaves the base schema intact except for DatabaseObjectType, which becomes
        ''' StoredProcedure.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class   ' Class NotificationserviceNotificationProcessDetails

    ''' <summary>
    ''' The item counterpart of the details collection, with no members beyond forwarding
    ''' constructors.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationProcessDetail
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationProcessDetail

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' The queue collection; like its siblings, it differs from its Generated base only in the
    ''' schema's database object type.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationQueues
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationQueues

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' If the base schema setup throws, the assignment never runs, because nothing here catches
        ''' the exception.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class   ' Class NotificationserviceNotificationQueues

    ''' <summary>
    ''' The queue item; it has five forwarding constructors and nothing else.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationQueue
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationQueue

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' The item type for sent-message details; it is declared ahead of its collection, which has no
    ''' effect on how either is used.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationSentMessageDetail
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationSentMessageDetail

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' The collection for sent-message details, with the same constructor set and schema override
    ''' as the other collections.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationSentMessageDetails
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationSentMessageDetails

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Base setup first, then StoredProcedure, as in every collection override in this file.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class   ' Class NotificationserviceNotificationSentMessageDetails

    ''' <summary>
    ''' Unlike most types here, this item derives from the CALNENIX.API.Base namespace instead of
    ''' Generated, so any behavior it has beyond these constructors comes from that class.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationSentMessage
        Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotificationSentMessage

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' This collection is also built on a Base-namespace class rather than a Generated one, yet it
    ''' still applies the same stored-procedure schema override.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationHeaders
        Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotificationHeaders

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Because the assignment runs after MyBase.InitializeSchema, it also wins over anything
        ''' the Base-namespace class puts in DatabaseObjectType.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class   ' Class NotificationserviceNotificationHeaders

    ''' <summary>
    ''' The header item; its base is in the Generated namespace even though its collection's base is
    ''' in Base.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationHeader
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationHeader

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' The workflow metadata collection, on a Generated base, with the same two public ways to
    ''' build it.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationWorkflowMetadatas
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationWorkflowMetadatas

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Forces StoredProcedure after the base has finished its schema work.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class   ' Class NotificationserviceNotificationWorkflowMetadatas

    ''' <summary>
    ''' An item whose base lives in the Base namespace, while its collection's base is Generated.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationWorkflowMetadata
        Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotificationWorkflowMetadata

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' The sent-message collection; its base comes from the Base namespace, and it adds the usual
    ''' schema override.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationSentMessages
        Inherits CALNENIX.API.Base.NotificationServiceInfo.NotificationserviceNotificationSentMessages

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' DatabaseObjectType is the single schema value changed here.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class   ' Class NotificationserviceNotificationSentMessages

    ''' <summary>
    ''' The footer item type; it is serializable and built from a container, a container and row, a
    ''' schema, or serialization data, all passed to the base.
    ''' </summary>
    <Serializable()> _
    Public Class NotificationserviceNotificationFooter
        Inherits CALNENIX.API.Generated.NotificationServiceInfo.NotificationserviceNotificationFooter

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Kept so a serialized footer comes back as this subtype instead of failing to
        ''' deserialize.
        ''' </summary>
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

#End Region ' Class Declaration

#End Region ' NotificationService

End Namespace
