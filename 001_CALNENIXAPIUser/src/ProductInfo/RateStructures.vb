' Wraps six ProductInfo business-object types, all from the Base namespace, in serializable
' subclasses that pass every constructor to the base unchanged. The three plural-named classes are
' built from organization and organization-unit ids or from a name and a parent object. They
' override InitializeSchema so the base setup runs first and the schema is then marked as a
' database view. The three singular-named classes are built from a container, a container with a
' DataRow, or a schema, and add no behavior.
Imports CALNENIX.API.Core

Namespace ProductInfo
  ''' <summary>
  ''' Plural rate-structure class. It differs from its base only in the view marking.
  ''' </summary>
  <Serializable()> _
  Public Class RateStructures
    Inherits CALNENIX.API.Base.ProductInfo.RateStructures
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
      ' This line is placed after the base call, so View replaces whatever object type the base
      ' set. Swapping the two lines could let the base value win.
      Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
    End Sub
  End Class
  ''' <summary>
  ''' Singular class with no override, so it behaves exactly as its base does.
  ''' </summary>
  <Serializable()> _
  Public Class RateStructure
    Inherits CALNENIX.API.Base.ProductInfo.RateStructure
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub
    ''' <summary>
    ''' Wraps an existing DataRow with a container. Neither argument is checked here, so a null row
    ''' or container reaches the base as is.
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
  ''' Plural default-rates class. It follows the same pattern as RateStructures, including the view
  ''' marking.
  ''' </summary>
  <Serializable()> _
  Public Class RateStructureDefaultRates
    Inherits CALNENIX.API.Base.ProductInfo.RateStructureDefaultRates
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
  Public Class RateStructureDefaultRate
    Inherits CALNENIX.API.Base.ProductInfo.RateStructureDefaultRate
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
  ''' Third plural class in this namespace, again marked as a view after the base schema setup.
  ''' </summary>
  <Serializable()> _
  Public Class RateStructureDefaults
    Inherits CALNENIX.API.Base.ProductInfo.RateStructureDefaults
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
  ''' Singular class whose serialization constructor, like the others, must keep its signature so
  ''' that stored instances can be rebuilt.
  ''' </summary>
  <Serializable()> _
  Public Class RateStructureDefault
    Inherits CALNENIX.API.Base.ProductInfo.RateStructureDefault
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
