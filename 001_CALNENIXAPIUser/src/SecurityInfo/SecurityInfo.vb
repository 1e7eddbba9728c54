' Wraps twenty-two SecurityInfo business-object types in serializable subclasses that add no
' fields or logic and pass every constructor argument straight to the base. They form eleven
' plural/singular pairs. Each plural-named class is built from organization and organization-unit
' ids or from a name and a parent object, and overrides InitializeSchema so the base setup runs
' first and the schema is then marked as a database view. Each singular-named class is built from
' a container, a container with a DataRow, or a schema, and overrides nothing. Most bases come
' from the Generated namespace, but SecurityApplications, SecurityApplication and SecurityUser
' extend the Base namespace.
Imports CALNENIX.API.Core

Namespace SecurityInfo
    ''' <summary>
    ''' Plural menu-group-access class. Its only change to the Generated base is the view flag set
    ''' in InitializeSchema, so all other behavior is inherited.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityMenuGroupAccesss
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityMenuGroupAccesss
        ''' <summary>
        ''' Each MyBase.New call ties this class to a base constructor with the same parameter list,
        ''' so if the base drops an overload this code no longer compiles.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' The organization and organization-unit ids are forwarded as given. Empty, null or
        ''' unknown ids are not rejected at this level.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        ''' <summary>
        ''' Forwards a name and a parent business object unchanged. Any use of the pair is decided
        ''' in the base.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ''' <summary>
        ''' Deserialization entry point. .NET serialization looks this constructor up by its exact
        ''' parameter types, so it has to stay even though it only forwards.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <summary>
        ''' The base setup runs first and one property is changed afterwards. Any further schema
        ''' adjustments belong after the base call for the same reason the view flag does.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            ' The last assignment wins: setting View after MyBase.InitializeSchema keeps it in
            ' place whatever object type the base chose.
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Singular partner of the class above, over the Generated base. It has no schema override, so
    ''' the object type its base assigns stays as is.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityMenuGroupAccess
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityMenuGroupAccess
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <summary>
        ''' Wraps a DataRow with a container. Both are handed over without checks, leaving null and
        ''' mismatch handling to the base.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        ''' <summary>
        ''' Builds an instance from a schema alone, with no container or row supplied.
        ''' </summary>
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Singular group-member class, declared before its plural partner. Declaration order within
    ''' the namespace has no effect on behavior.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityGroupMember
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityGroupMember
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Plural group-member class, marked as a view after the base schema setup like every other
    ''' plural class here.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityGroupMembers
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityGroupMembers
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Singular group-privilege class. All five of its constructors are straight pass-throughs.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityGroupPrivilege
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityGroupPrivilege
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Plural group-privilege class with the same constructor set and view marking as the other
    ''' plural classes.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityGroupPrivileges
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityGroupPrivileges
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub

    End Class
    ''' <summary>
    ''' Singular menu-favorite class over its Generated base, adding nothing beyond construction.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityMenuFavorite
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityMenuFavorite
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Plural menu-favorite class. Its one override again only applies the view marking.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityMenuFavorites
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityMenuFavorites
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Plural application-operation class. Here the plural form is declared ahead of its singular
    ''' partner.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityApplicationOperations
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityApplicationOperations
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Singular application-operation class with no InitializeSchema override, so its object type
    ''' is whatever the base sets.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityApplicationOperation
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityApplicationOperation
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <summary>
        ''' The container and row are passed in the order the base overload takes them. Nothing is
        ''' validated before the call.
        ''' </summary>
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Plural application-tab class following the same constructor and view-marking pattern.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityApplicationTabs
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityApplicationTabs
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Singular application-tab class made up of constructors only.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityApplicationTab
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityApplicationTab
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Plural applications class. Unlike most classes here it extends the Base namespace, but its
    ''' InitializeSchema override behaves the same way.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityApplications
        Inherits CALNENIX.API.Base.SecurityInfo.SecurityApplications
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            ' The view flag is applied on top of whatever the Base-namespace schema setup
            ' produced.
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Singular application class, also from the Base namespace, so both halves of this pair share
    ''' a base family.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityApplication
        Inherits CALNENIX.API.Base.SecurityInfo.SecurityApplication
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Plural users class over a Generated base, while its singular partner SecurityUser extends
    ''' the Base namespace. The two halves of this pair therefore inherit from different families.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityUsers
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityUsers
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Singular user class from the Base namespace. Any behavior it has beyond construction comes
    ''' from that base.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityUser
        Inherits CALNENIX.API.Base.SecurityInfo.SecurityUser
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Singular user-group class, declared before its plural partner.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityUserGroup
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityUserGroup
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Plural user-group class with the usual view marking after base setup.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityUserGroups
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityUserGroups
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Plural menu-group class. It is a separate type from SecurityMenuGroupAccesss at the top,
    ''' despite the similar name.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityMenuGroups
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityMenuGroups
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Singular menu-group class made up of constructors only.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityMenuGroup
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityMenuGroup
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
    ''' <summary>
    ''' Plural menu-item class, the last plural class in the namespace, again flagged as a view.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityMenuItems
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityMenuItems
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
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            ' The base call comes first so that this assignment has the last word on the object
            ' type.
            Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
        End Sub
    End Class
    ''' <summary>
    ''' Singular menu-item class, a pure constructor pass-through like the other singular classes.
    ''' </summary>
    <Serializable()> _
    Public Class SecurityMenuItem
        Inherits CALNENIX.API.Generated.SecurityInfo.SecurityMenuItem
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        ''' <summary>
        ''' Serialization constructor for the last type in the namespace. Removing it would leave
        ''' deserialization no constructor with this signature to call.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
