' Wraps six PersonaSecurityInfo business-object types in serializable subclasses that add no
' fields and pass every constructor straight to their bases. The three plural-named classes are
' built from organization and organization-unit ids or from a name and a parent object. Each of
' them overrides InitializeSchema so that the base setup runs first and the schema is then marked
' as a database view. The three singular-named classes are built from a container, a container
' with a DataRow, or a schema, and change no behavior. Visual Basic does not inherit constructors,
' so removing any pass-through here removes that way of creating the subclass.
Imports CALNENIX.API.Core

Namespace PersonaSecurityInfo
  ''' <summary>
  ''' Plural class over the Generated base. The view marking in InitializeSchema is its only change,
  ''' so everything else about how it behaves comes from the base.
  ''' </summary>
  <Serializable()> _
  Public Class PersonaSecurityUserLoginHistories
    Inherits CALNENIX.API.Generated.PersonaSecurityInfo.PersonaSecurityUserLoginHistories
    Public Sub New()
      MyBase.New()
    End Sub
    ''' <summary>
    ''' The organization and organization-unit ids are forwarded as given. Nothing at this level
    ''' checks for empty or null ids.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub
    ''' <summary>
    ''' Serialization constructor. .NET serialization finds it by its exact (SerializationInfo,
    ''' StreamingContext) parameter list, so it must keep this signature even though it only
    ''' forwards.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      ' This assignment comes after the base call, so View is the value left in place whatever the
      ' base assigned. Moving it above MyBase.InitializeSchema could let the base overwrite it.
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
    End Sub
  End Class
  ''' <summary>
  ''' Singular class over the Generated base with no schema override, so it keeps whatever object
  ''' type its base gives it.
  ''' </summary>
  <Serializable()> _
  Public Class PersonaSecurityUserLoginHistory
    Inherits CALNENIX.API.Generated.PersonaSecurityInfo.PersonaSecurityUserLoginHistory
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
  ''' This plural class derives from the Base namespace rather than Generated, unlike the
  ''' login-history pair above, but it marks its schema as a view in the same way.
  ''' </summary>
  <Serializable()> _
  Public Class PersonaSecurityUserFavoriteApplications
    Inherits CALNENIX.API.Base.PersonaSecurityInfo.PersonaSecurityUserFavoriteApplications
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
  <Serializable()> _
  Public Class PersonaSecurityUserFavoriteApplication
    Inherits CALNENIX.API.Base.PersonaSecurityInfo.PersonaSecurityUserFavoriteApplication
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
  ''' The plural class returns to a Generated base, while its singular partner below derives from
  ''' Base, so the two halves of this pair inherit from different base namespaces.
  ''' </summary>
  <Serializable()> _
  Public Class PersonaSecurityScreenAliases
    Inherits CALNENIX.API.Generated.PersonaSecurityInfo.PersonaSecurityScreenAliases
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
  <Serializable()> _
  Public Class PersonaSecurityScreenAlias
    Inherits CALNENIX.API.Base.PersonaSecurityInfo.PersonaSecurityScreenAlias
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
End Namespace
