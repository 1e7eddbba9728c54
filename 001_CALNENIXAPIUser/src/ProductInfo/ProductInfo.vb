' Supplies the concrete product-related business object classes: ten collection classes and ten
' item classes, each a serializable subclass of a type in the Base or Generated layer that
' forwards every constructor argument unchanged. Collections are created empty, scoped by an org
' id and org unit id, or as a named child of a parent business object. Items are created empty,
' inside a container collection, from a container and a DataRow, or from a schema. Each collection
' overrides InitializeSchema so the inherited schema setup runs first and the schema's
' DatabaseObjectType is then set to UDOT, which is the only behaviour added at this level. Item
' classes override nothing.
Imports System.Runtime.Serialization

Namespace ProductInfo
#Region " Product Abstracts Children collection "
  ''' <summary>
  ''' Both ProductAbstracts and ProductAbstract inherit from the Generated layer; Serializable is
  ''' repeated because subclasses do not inherit the attribute.
  ''' </summary>
  <Serializable()> _
  Public Class ProductAbstracts
    Inherits Generated.ProductInfo.ProductAbstracts

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Of the two-argument overloads, a second argument typed as String selects this one, and one
    ''' typed as a business object selects the named-child overload.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Parent and name are handed over together in one base call; no default name is substituted
    ''' when an empty one is passed.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Inherited setup runs first so that the UDOT assignment afterwards is the final value of
    ''' DatabaseObjectType.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductAbstract
    Inherits Generated.ProductInfo.ProductAbstract

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Links the abstract item to the collection that holds it through the base constructor.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    ''' <summary>
    ''' Deserialization constructor declared again because constructors are not inherited; without
    ''' it, restoring a serialized ProductAbstract fails.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Account Children collection "
  ''' <summary>
  ''' Base-layer collection, paired with a ProductAccount item that is also on the Base layer.
  ''' </summary>
  <Serializable()> _
  Public Class ProductAccounts
    Inherits Base.ProductInfo.ProductAccounts

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Named-child form: the name and parent business object go straight to the base, with no
    ''' Nothing check.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Since the override is dispatched virtually, InitializeSchema calls made by the base on a
    ''' ProductAccounts instance run this version.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductAccount
    Inherits Base.ProductInfo.ProductAccount

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Receives both the owning collection and a DataRow; the row's columns are not read in this
    ''' class.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    ''' <summary>
    ''' Info and context pass through untouched; no fields exist at this level to add to them.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Cancel Fees Children collection "
  ''' <summary>
  ''' Base-layer collection of cancel fee items.
  ''' </summary>
  <Serializable()> _
  Public Class ProductCancelFees
    Inherits Base.ProductInfo.ProductCancelFees

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      ' Organisation identifiers go to the base unchanged; empty or Nothing strings are not
      ' screened here.
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Keep the MyBase call first; moving the assignment above it would let any object type the
    ''' base sets replace UDOT.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductCancelFee
    Inherits Base.ProductInfo.ProductCancelFee

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Container form for a single cancel fee item.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Schema-only form: this path supplies no container or row.
    ''' </summary>
    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Cancel Fee Schedules Children collection "
  ''' <summary>
  ''' Base-layer collection of cancel fee schedule items.
  ''' </summary>
  <Serializable()> _
  Public Class ProductCancelFeeSchedules
    Inherits Base.ProductInfo.ProductCancelFeeSchedules

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Schema must be set by the time the base call returns, since the next line dereferences it
    ''' and would throw a NullReferenceException on Nothing.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductCancelFeeSchedule
    Inherits Base.ProductInfo.ProductCancelFeeSchedule

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Row-backed construction with container; arguments are forwarded in the order received.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    ''' <summary>
    ''' Public here, though the formatter also finds non-public deserialization constructors.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Cancel Fee Schedule Details Children collection "
  ''' <summary>
  ''' Base-layer collection of cancel fee schedule detail items.
  ''' </summary>
  <Serializable()> _
  Public Class ProductCancelFeeScheduleDetails
    Inherits Base.ProductInfo.ProductCancelFeeScheduleDetails

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Example: New("Details", schedule) selects this overload because the second argument is a
    ''' business object rather than a String.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Only the schema's object type changes; all other schema settings are whatever the inherited
    ''' InitializeSchema left.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductCancelFeeScheduleDetail
    Inherits Base.ProductInfo.ProductCancelFeeScheduleDetail

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Container and DataRow are forwarded together to the base for a schedule detail item.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      ' Creates a detail item from a schema alone.
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Categories Children collection "
  ''' <summary>
  ''' Base-layer collection of product categories.
  ''' </summary>
  <Serializable()> _
  Public Class ProductCategories
    Inherits Base.ProductInfo.ProductCategories

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' A subclass that overrides InitializeSchema again must still call MyBase.InitializeSchema, or
    ''' UDOT is not applied.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductCategory
    Inherits Base.ProductInfo.ProductCategory

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' The category gets its container only through this argument; the parameterless overload
    ''' supplies none.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Single-argument overloads take a container or a schema; a literal Nothing fits both and,
    ''' unless one interface derives from the other, must be cast to choose one.
    ''' </summary>
    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Class Text List Children collection "
  ''' <summary>
  ''' Generated-layer pair: both the text list collection and ProductClassText derive from Generated
  ''' types.
  ''' </summary>
  <Serializable()> _
  Public Class ProductClassTextList
    Inherits Generated.ProductInfo.ProductClassTextList

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Makes the text list a named child of the parent object; both values reach the base
    ''' unchanged.
    ''' </summary>
    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Same ordering rule: base setup, then the UDOT object type.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductClassText
    Inherits Generated.ProductInfo.ProductClassText

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Forwards container and DataRow; nothing in the row is read here.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Components Children collection "
  ''' <summary>
  ''' Base-layer collection of product components.
  ''' </summary>
  <Serializable()> _
  Public Class ProductComponents
    Inherits Base.ProductInfo.ProductComponents

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    ''' <summary>
    ''' Needed for Serializable to work on this subclass; removing it breaks rebuilding
    ''' ProductComponents instances from a stream.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' The assigned value reads no constructor argument, so it is the same whether the collection
    ''' was org-scoped or named.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductComponent
    Inherits Base.ProductInfo.ProductComponent

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Component item built from its container and a DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Coupons Children collection "
  ''' <summary>
  ''' Generated-layer collection whose ProductCoupon item inherits from the Base layer instead.
  ''' </summary>
  <Serializable()> _
  Public Class ProductCoupons
    Inherits Generated.ProductInfo.ProductCoupons

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Coupons collection scoped by organisation and unit ids, which are passed through as given.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Base setup first, then DatabaseObjectType fixed at UDOT.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductCoupon
    Inherits Base.ProductInfo.ProductCoupon

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Container form for a coupon item; a Nothing container is passed on as is.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    ''' <summary>
    ''' Forwards serialization state unchanged.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Product Directories Children collection "
  ''' <summary>
  ''' Last collection in the namespace, on the Generated layer, while the ProductDirectory item
  ''' inherits from Base.
  ''' </summary>
  <Serializable()> _
  Public Class ProductDirectories
    Inherits Generated.ProductInfo.ProductDirectories

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Org id and org unit id are forwarded unchanged.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' Same override as every collection here: inherited setup first, then UDOT.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class ProductDirectory
    Inherits Base.ProductInfo.ProductDirectory

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Directory item built from its container and a DataRow.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    ''' <summary>
    ''' Deserialization constructor for the final class; its signature must stay as it is for the
    ''' formatter to find it.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

End Namespace
