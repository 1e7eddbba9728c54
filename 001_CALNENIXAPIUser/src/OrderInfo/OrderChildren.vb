' Supplies the concrete order-related business object classes that callers create and that go
' through .NET serialization: ten collection classes, their item classes, and a standalone EFT
' item. Every class is a thin subclass that hands each constructor argument unchanged to a type in
' the Base or Generated layer, so all behaviour apart from the schema's object type is inherited.
' Collections are built empty, from an org id and org unit id, or as a named child of a parent
' business object. Items are built empty, inside a container collection, from a container and a
' DataRow, or from a schema. The only added logic is in the collections' InitializeSchema
' overrides, which let the inherited setup run and then set the schema's DatabaseObjectType to
' UDOT.
Imports System.Runtime.Serialization

Namespace OrderInfo
#Region " Order Detail EFT Child Object "
  ''' <summary>
  ''' SerializableAttribute is not inherited, so it is repeated on each subclass here; without it
  ''' the runtime refuses to serialize instances of this type no matter how the base is marked. This
  ''' item has no collection class of its own in this file and overrides nothing.
  ''' </summary>
  <Serializable()> _
  Public Class OrderDetailEftInfo
    Inherits Base.OrderInfo.OrderDetailEftInfo

#Region " Constructors "
    ''' <summary>
    ''' Creates an item with no container, leaving every value at the base defaults.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Attaches the new item to its owning collection; the container goes to the base as given, so
    ''' a Nothing container is dealt with there, not here.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Builds the item inside its container from an existing DataRow; both arguments are forwarded
    ''' together so the base receives the owner and the row in one call.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Creates the item from a caller-supplied schema with no container. A bare New(Nothing) call
    ''' matches both this and the container overload equally, so unless one interface derives from
    ''' the other it will not compile; cast the Nothing to pick one.
    ''' </summary>
    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    ''' <summary>
    ''' Constructors are not inherited in Visual Basic, so this deserialization constructor must be
    ''' declared again here; the formatter looks for exactly this signature on the concrete type
    ''' when rebuilding an instance, and fails without it.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Order Details Children collection "
  ''' <summary>
  ''' Collection class that inherits from the Generated layer, whereas the OrderDetailHotel item
  ''' class further down inherits from the Base layer.
  ''' </summary>
  <Serializable()> _
  Public Class OrderDetailHotels
    Inherits Generated.OrderInfo.OrderDetailHotels

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Scopes the collection by organisation and unit: New("A", "B") binds here because both
    ''' arguments are exact String matches, while New("A", Nothing) fits this and the
    ''' Name/ParentObject overload equally well and is a compile error.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Makes the collection a named child of the given parent business object; name and parent are
    ''' forwarded with no check for Nothing or an empty name.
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

    Protected Overrides Sub InitializeSchema()
      ' The inherited setup must run first: the assignment below then overwrites whatever
      ' DatabaseObjectType the base chose, and Schema must already be non-Nothing when this call
      ' returns or the next line throws a NullReferenceException.
      MyBase.InitializeSchema()
      ' The value is fixed and reads none of the constructor arguments, such as the org ids or the
      ' parent.
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class OrderDetailHotel
    Inherits Base.OrderInfo.OrderDetailHotel

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Adds no logic; the item gets its owning collection only through the base constructor.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Pairs the item with both its container and a DataRow; neither is inspected here before the
    ''' base receives them.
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
    ''' Passes the SerializationInfo and StreamingContext through untouched; the class declares no
    ''' fields of its own, so there is nothing further to restore at this level.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Order Details Children collection "
  ''' <summary>
  ''' Both this collection and its OrderDetailSalesRep item inherit from the Generated layer, unlike
  ''' the hotel pair above where only the collection does.
  ''' </summary>
  <Serializable()> _
  Public Class OrderDetailSalesReps
    Inherits Generated.OrderInfo.OrderDetailSalesReps

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Same org-scoped form as the other collections; empty strings are passed on as they are.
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
    ''' Because this is an Overrides, a base-class call to InitializeSchema on an
    ''' OrderDetailSalesReps instance lands here, so the UDOT setting applies whichever code
    ''' triggers schema setup.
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
  Public Class OrderDetailSalesRep
    Inherits Generated.OrderInfo.OrderDetailSalesRep

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' The container argument is what links this sales rep item to a collection; the parameterless
    ''' form above passes none to the base.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Schema-only construction, with no container and no row.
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

#Region " Order Fund Raising Details Children collection "
  ''' <summary>
  ''' Collection on the Generated layer, whose OrderFundRaisingDetail item class inherits from the
  ''' Base layer instead.
  ''' </summary>
  <Serializable()> _
  Public Class OrderFundRaisingDetails
    Inherits Generated.OrderInfo.OrderFundRaisingDetails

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
    ''' Only DatabaseObjectType is changed; every other schema setting comes from the inherited
    ''' InitializeSchema call that runs first.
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
  Public Class OrderFundRaisingDetail
    Inherits Base.OrderInfo.OrderFundRaisingDetail

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Row-backed constructor; the container and DataRow are forwarded in the same order they are
    ''' received.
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

#Region " Order Master Async Children collection "
  ''' <summary>
  ''' Both this collection and OrderMasterAsync inherit from the Base layer rather than Generated.
  ''' </summary>
  <Serializable()> _
  Public Class OrderMasterAsyncs
    Inherits Base.OrderInfo.OrderMasterAsyncs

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
    ''' Required alongside the Serializable attribute: without a matching constructor on this exact
    ''' type, rebuilding a saved OrderMasterAsyncs instance fails even though the base declares one.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

    ''' <summary>
    ''' A further subclass that overrides InitializeSchema again has to call MyBase.InitializeSchema
    ''' to keep the UDOT setting made here.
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
  Public Class OrderMasterAsync
    Inherits Base.OrderInfo.OrderMasterAsync

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Forwards container and row unchanged; no column of the row is read at this level.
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

#Region " Order Membership Associates Children collection "
  ''' <summary>
  ''' Base-layer collection; like every collection class here it offers the same three ordinary
  ''' constructor shapes and changes only the schema's object type.
  ''' </summary>
  <Serializable()> _
  Public Class OrderMembershipAssociates
    Inherits Base.OrderInfo.OrderMembershipAssociates

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Example: New("Associates", order) gives the base that name and order as the parent; nothing
    ''' here checks that order is non-Nothing.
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
    ''' Runs base setup first, then fixes the object type at UDOT for this collection.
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
  Public Class OrderMembershipAssociate
    Inherits Base.OrderInfo.OrderMembershipAssociate

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    ''' <summary>
    ''' Builds the associate from a schema only; this path passes no container to the base.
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

#Region " Order Membership Subscriptions Children collection "
  ''' <summary>
  ''' Base-layer collection matched by name with OrderMembershipSubscription.
  ''' </summary>
  <Serializable()> _
  Public Class OrderMembershipSubscriptions
    Inherits Base.OrderInfo.OrderMembershipSubscriptions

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
    ''' The UDOT assignment must stay after the MyBase call; reversing them would let any
    ''' DatabaseObjectType set by the base win instead.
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
  Public Class OrderMembershipSubscription
    Inherits Base.OrderInfo.OrderMembershipSubscription

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Gives the base the subscription's container and DataRow in a single call.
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

#Region " Order Payment Schedules Children collection "
  ''' <summary>
  ''' Base-layer collection whose InitializeSchema override matches the other collections line for
  ''' line.
  ''' </summary>
  <Serializable()> _
  Public Class OrderPaymentSchedules
    Inherits Base.OrderInfo.OrderPaymentSchedules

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

    Protected Overrides Sub InitializeSchema()
      MyBase.InitializeSchema()
      Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.UDOT
    End Sub

  End Class

  ''' <summary>
  ''' child object definition
  ''' </summary>
  <Serializable()> _
  Public Class OrderPaymentSchedule
    Inherits Base.OrderInfo.OrderPaymentSchedule

#Region " Constructors "
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Forwards the payment schedule's container and DataRow unchanged.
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
    ''' The serialization constructor is public here; the formatter would find it at any access
    ''' level, so its visibility matters only to code that calls it directly.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Order Tradeshow Booth Contact Collection "


  ''' <summary>
  ''' Generated-layer collection for booth contacts, while its OrderExhibitionBoothContact item
  ''' inherits from the Base layer.
  ''' </summary>
  <Serializable()> _
  Public Class OrderExhibitionBoothContacts
    Inherits Generated.OrderInfo.OrderExhibitionBoothContacts

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Org-scoped construction: the two identifiers are passed through exactly as given, with no
    ''' trimming or case change.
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
    ''' Base schema setup first, then DatabaseObjectType forced to UDOT.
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
  Public Class OrderExhibitionBoothContact
    Inherits Base.OrderInfo.OrderExhibitionBoothContact

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Item built from its container and a DataRow, both handed to the base untouched.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
      MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
      MyBase.New(Schema)
    End Sub

#End Region

#Region " Serialization Constructor "
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Order Tradeshow Booth History Collection "

  ''' <summary>
  ''' Generated-layer collection of booth history items; the OrderExhibitionBoothHistory item class
  ''' inherits from Base.
  ''' </summary>
  <Serializable()> _
  Public Class OrderExhibitionBoothHistories
    Inherits Generated.OrderInfo.OrderExhibitionBoothHistories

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
    ''' Same two-step setup: inherited schema first, UDOT object type second.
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
  Public Class OrderExhibitionBoothHistory
    Inherits Base.OrderInfo.OrderExhibitionBoothHistory

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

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
    ''' Uses fully qualified serialization types, so it does not rely on the Imports at the top of
    ''' the file.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

#Region " Order Tradeshow Booth Product Collection "

  ''' <summary>
  ''' Like the sales rep pair, both this collection and OrderExhibitionBoothProduct inherit from the
  ''' Generated layer.
  ''' </summary>
  <Serializable()> _
  Public Class OrderExhibitionBoothProducts
    Inherits Generated.OrderInfo.OrderExhibitionBoothProducts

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
    ''' This override belongs to the collection only; the item class below declares no schema
    ''' override.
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
  Public Class OrderExhibitionBoothProduct
    Inherits Generated.OrderInfo.OrderExhibitionBoothProduct

#Region " Constructors "

    ''' <summary>
    ''' Creates a booth product with no container and base defaults.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
      MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Container and DataRow are both forwarded; nothing about either is checked at this level.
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
    ''' Last class in the namespace; its deserialization constructor must keep this exact signature
    ''' for the formatter to find it.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub
#End Region

  End Class
#End Region

End Namespace
