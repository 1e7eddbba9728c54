' Wraps the SubscriptionInfo article types, a singular SubscriptionArticle and a plural
' SubscriptionArticles, both from the Base namespace, in serializable subclasses whose
' constructors forward straight to the base.
Imports CALNENIX.API.Core

Namespace SubscriptionInfo
  ''' <summary>
  ''' The singular class adds nothing beyond its five pass-through constructors.
  ''' </summary>
  <Serializable()> _
  Public Class SubscriptionArticle
    Inherits CALNENIX.API.Base.SubscriptionInfo.SubscriptionArticle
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
  ''' The plural class's only addition is marking its schema as a database view once the base setup
  ''' has run.
  ''' </summary>
  <Serializable()> _
  Public Class SubscriptionArticles
    Inherits CALNENIX.API.Base.SubscriptionInfo.SubscriptionArticles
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
      ' This assignment is ordered after MyBase.InitializeSchema so that the View value is the one
      ' that remains.
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
    End Sub
  End Class
End Namespace
