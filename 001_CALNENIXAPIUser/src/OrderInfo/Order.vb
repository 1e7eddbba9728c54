' Declares serializable order-related business types as thin subclasses of classes in the
' CALNENIX.API Base and Generated namespaces, in a collection/item pattern. The plural and
' List-named types are collections built from OrgId and OrgUnitId or from a Name and a parent
' IBusinessObject. Each of these collections overrides InitializeSchema: it lets the base build
' the schema, then sets the schema's DatabaseObjectType to StoredProcedure. The singular types are
' items built from an IBusinessObjectCollection container, a container with a DataRow, or an
' ISchema, and they add no logic. Every type forwards its deserialization constructor so that a
' restored instance keeps its own type.
Imports System.Data
Imports System
Imports System.ComponentModel
Imports System.Runtime
Imports ApplicationLog = CALNENIX.Shared.ApplicationLog
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ProductInfo
Imports CALNENIX.API.Base.OrderInfo

Namespace OrderInfo

#Region "Order"

#Region "Class Declaration"

    ''' <summary>
    ''' A collection on a class from CALNENIX.API.Base.OrderInfo; &lt;Serializable()&gt; must be
    ''' restated on each subclass because the attribute is not inherited.
    ''' </summary>
    <Serializable()> _
    Public Class OrderPurchasingGroups
        Inherits CALNENIX.API.Base.OrderInfo.OrderPurchasingGroups

        ''' <summary>
        ''' Written out because VB drops the implicit parameterless constructor once any other
        ''' constructor is declared.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Base constructors are not inherited, so this OrgId/OrgUnitId overload exists only to
        ''' pass both strings on unchanged.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        ''' <summary>
        ''' Name and the parent IBusinessObject go to the base as given; nothing here checks them
        ''' for Nothing or empty strings.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' This is the signature the serialization runtime invokes on the concrete type when
        ''' restoring an ISerializable object; without it, an OrderPurchasingGroups instance could
        ''' not be rebuilt as this type.
        ''' </summary>
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#Region "Schema"

        ''' <summary>
        ''' Ordering matters: the base populates the schema first, and only then is
        ''' DatabaseObjectType replaced, so this value is the one that remains whatever the base
        ''' assigned.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            ' A plain local reference to Me.Schema; the lowercase tschema below is the same
            ' variable, since VB names ignore case.
            Dim tSchema as Core.ISchema = Me.Schema
            ' All other schema settings from the base are left untouched.
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

#End Region ' Schema

    End Class   ' Class OrderPurchasingGroups

    ''' <summary>
    ''' The item type for the purchasing-group collection; it overrides nothing, so its schema is
    ''' whatever the base class provides.
    ''' </summary>
    <Serializable()> _
    Public Class OrderPurchasingGroup
        Inherits CALNENIX.API.Base.OrderInfo.OrderPurchasingGroup

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The container is forwarded as given, so any rule about items needing a container lives
        ''' in the base.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' An overload taking a container plus a DataRow; the row is not read here, only handed to
        ''' the base.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Allows creating the item from an ISchema alone when no container exists.
        ''' </summary>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' The same deserialization requirement applies as on the collections.
        ''' </summary>
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' The collection for purchasing-group details, again on a Base-namespace class, with the
    ''' standard pair of public constructors.
    ''' </summary>
    <Serializable()> _
    Public Class OrderPurchasingGroupDetails
        Inherits CALNENIX.API.Base.OrderInfo.OrderPurchasingGroupDetails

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
        ''' Base schema first, then StoredProcedure; if MyBase.InitializeSchema throws, the
        ''' assignment is skipped because nothing catches the exception here.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class     ' Class OrderPurchasingGroupDetails

    ''' <summary>
    ''' The detail item matching the collection above; it has forwarding constructors only.
    ''' </summary>
    <Serializable()> _
    Public Class OrderPurchasingGroupDetail
        Inherits CALNENIX.API.Base.OrderInfo.OrderPurchasingGroupDetail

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
    ''' The answers collection, on a Generated base; like every collection in this file, it changes
    ''' only the schema's database object type.
    ''' </summary>
    <Serializable()> _
    Public Class OrderProductQuestionAnswers
        Inherits CALNENIX.API.Generated.OrderInfo.OrderProductQuestionAnswers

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
        ''' The same two-step override: keep the base schema, then mark it as StoredProcedure.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class

    ''' <summary>
    ''' The questions collection, following the same constructor and schema pattern.
    ''' </summary>
    <Serializable()> _
    Public Class OrderProductQuestions
        Inherits CALNENIX.API.Generated.OrderInfo.OrderProductQuestions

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
        ''' DatabaseObjectType is forced after base setup, overriding any earlier value.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class     ' Class OrderProductQuestions

    ''' <summary>
    ''' The question item; unlike its collection, it does not override InitializeSchema.
    ''' </summary>
    <Serializable()> _
    Public Class OrderProductQuestion
        Inherits CALNENIX.API.Generated.OrderInfo.OrderProductQuestion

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
    ''' The answer item for the answers collection declared earlier in the file.
    ''' </summary>
    <Serializable()> _
    Public Class OrderProductQuestionAnswer
        Inherits CALNENIX.API.Generated.OrderInfo.OrderProductQuestionAnswer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Row values reach the base unchanged; this class holds no fields of its own to fill.
        ''' </summary>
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
    ''' The options collection; callers choose the OrgId/OrgUnitId or the Name/parent route, and
    ''' both end in the Generated base.
    ''' </summary>
    <Serializable()> _
    Public Class OrderProductQuestionOptions
        Inherits CALNENIX.API.Generated.OrderInfo.OrderProductQuestionOptions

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
        ''' The stored-procedure override is applied after the base has built the schema.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class

    ''' <summary>
    ''' The option item, with the five standard forwarding constructors.
    ''' </summary>
    <Serializable()> _
    Public Class OrderProductQuestionOption
        Inherits CALNENIX.API.Generated.OrderInfo.OrderProductQuestionOption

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
    ''' The coupon collection; its base is Generated, though its item's base is in the Base
    ''' namespace.
    ''' </summary>
    <Serializable()> _
    Public Class OrderCoupons
        Inherits CALNENIX.API.Generated.OrderInfo.OrderCoupons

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
        ''' Only DatabaseObjectType differs from the schema the base produced.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class

    ''' <summary>
    ''' The coupon item, derived from the Base-namespace class, which supplies all of its members
    ''' beyond these constructors.
    ''' </summary>
    <Serializable()> _
    Public Class OrderCoupon
        Inherits CALNENIX.API.Base.OrderInfo.OrderCoupon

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
    ''' The sales-rep customer collection, with the usual forwarding constructors and
    ''' stored-procedure schema.
    ''' </summary>
    <Serializable()> _
    Public Class OrderSalesRepCustomers
        Inherits CALNENIX.API.Generated.OrderInfo.OrderSalesRepCustomers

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
        ''' The same ordering rule as the other overrides applies: the base call must stay first for
        ''' the assignment to hold.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class     ' Class OrderSalesRepCustomers

    ''' <summary>
    ''' The payor audit collection, on a Generated base.
    ''' </summary>
    <Serializable()> _
    Public Class OrderPayorAudits
        Inherits CALNENIX.API.Generated.OrderInfo.OrderPayorAudits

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
        ''' Leaves the base schema in place apart from DatabaseObjectType.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class     ' Class OrderPayorAudits

    ''' <summary>
    ''' The audit item; its base is in the Base namespace while its collection's base is Generated.
    ''' </summary>
    <Serializable()> _
    Public Class OrderPayorAudit
        Inherits CALNENIX.API.Base.OrderInfo.OrderPayorAudit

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
    ''' The collection for free-shipping text; it has a List suffix instead of a plural name but is
    ''' built the same way as the other collections.
    ''' </summary>
    <Serializable()> _
    Public Class OrderFreeShippingTextList
        Inherits CALNENIX.API.Generated.OrderInfo.OrderFreeShippingTextList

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
        ''' Applies StoredProcedure once the base schema is complete.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class     ' Class OrderFreeShippingTextList

    ''' <summary>
    ''' The text item, on a Base-namespace class, adding no members of its own.
    ''' </summary>
    <Serializable()> _
    Public Class OrderFreeShippingText
        Inherits CALNENIX.API.Base.OrderInfo.OrderFreeShippingText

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
    ''' The free-shipping collection, with the same constructor set and schema override as its
    ''' siblings.
    ''' </summary>
    <Serializable()> _
    Public Class OrderFreeShippings
        Inherits CALNENIX.API.Generated.OrderInfo.OrderFreeShippings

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
        ''' The base setup is kept, and the database object type is set last so the base call cannot
        ''' replace it.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class     ' Class OrderFreeShippings

    ''' <summary>
    ''' The free-shipping item, whose base is in CALNENIX.API.Base.OrderInfo.
    ''' </summary>
    <Serializable()> _
    Public Class OrderFreeShipping
        Inherits CALNENIX.API.Base.OrderInfo.OrderFreeShipping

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
    ''' The domestic ship-country collection, built on a Generated base.
    ''' </summary>
    <Serializable()> _
    Public Class OrderDomesticShipCountries
        Inherits CALNENIX.API.Generated.OrderInfo.OrderDomesticShipCountries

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
        ''' As in every collection in this file, StoredProcedure is set after
        ''' MyBase.InitializeSchema returns.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            Dim tSchema as Core.ISchema = Me.Schema
            tschema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.StoredProcedure
        End Sub

    End Class     ' Class OrderDomesticShipCountries

    ''' <summary>
    ''' The country item; both it and its collection sit on Generated classes, like the
    ''' product-question types.
    ''' </summary>
    <Serializable()> _
    Public Class OrderDomesticShipCountry
        Inherits CALNENIX.API.Generated.OrderInfo.OrderDomesticShipCountry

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
        ''' Lets a serialized country item be restored as this subtype.
        ''' </summary>
        Public Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

#End Region ' Class Declaration

#End Region ' Order

End Namespace
