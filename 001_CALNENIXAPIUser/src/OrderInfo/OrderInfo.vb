' Declares serializable order classes that sit on top of base types from the Generated and Base
' namespaces and add no fields or logic of their own. Most come in pairs. The plural-named class
' is built from organization and unit ids, or from a name and a parent IBusinessObject, and its
' InitializeSchema marks the schema with DatabaseObjectTypeEnum.None after the base setup. The
' singular class is built from an IBusinessObjectCollection container, optionally with a DataRow,
' or from an ISchema. Every constructor forwards its arguments to the base unchanged, so all
' behavior and state live in the inherited types.
Imports System
Imports System.Data
Imports CALNENIX.API.Core
Imports System.Runtime.Serialization

Namespace OrderInfo

    ''' <summary>
    ''' Redeclares each base constructor because Visual Basic does not inherit constructors.
    ''' Dropping an overload would stop callers from building this type with those arguments.
    ''' </summary>
    <Serializable()> Public Class OrderAddressHistories
        Inherits Generated.OrderInfo.OrderAddressHistories


        ''' <summary>
        ''' An explicit empty constructor is required once other overloads exist, because the
        ''' compiler then supplies no default one. It still runs the base parameterless constructor
        ''' implicitly.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Hands the organization and unit ids straight to the base, which alone decides how they
        ''' are used.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        ''' <summary>
        ''' Passes the name and parent IBusinessObject to the base unchanged. This class keeps no
        ''' reference to either.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        ''' <summary>
        ''' Deserialization constructor. A formatter restoring an ISerializable type looks for this
        ''' exact signature, and forwarding lets the base read back its stored state.
        ''' </summary>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' The base setup runs first and the database object type is set afterward. In the opposite
        ''' order, the base call could overwrite None with its own value.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Item-side class built against an IBusinessObjectCollection container. It adds no members, so
    ''' all data access comes from Generated.OrderInfo.OrderAddressHistory.
    ''' </summary>
    <Serializable()> Public Class OrderAddressHistory
        Inherits Generated.OrderInfo.OrderAddressHistory

        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        ''' <summary>
        ''' Same as the container overload but also supplies a DataRow, which the base receives as
        ''' given.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Lets an object be created from an ISchema alone, without a container.
        ''' </summary>
        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

End Namespace


Namespace OrderInfo

    ''' <summary>
    ''' Follows the same pattern as the address history class above: constructors forward to the
    ''' Generated base, and only the schema's database object type is changed.
    ''' </summary>
    <Serializable()> Public Class OrderAdvertisingDetails
        Inherits Generated.OrderInfo.OrderAdvertisingDetails


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Calling MyBase.InitializeSchema first keeps the inherited schema setup; only
        ''' DatabaseObjectType is replaced afterward.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Its base comes from the Base namespace, while the plural class above extends the Generated
    ''' one. The inherited members of the two classes therefore come from different layers.
    ''' </summary>
    <Serializable()> Public Class OrderAdvertisingDetail
        Inherits Base.OrderInfo.OrderAdvertisingDetail

        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        ''' <summary>
        ''' Needed when the base restores state from SerializationInfo. Without this overload, a
        ''' formatter deserializing this subclass would find no matching constructor.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' The plural-side class is named OrderDeferredReceiptes, while the item class below is
    ''' OrderDeferredReceipts. The names differ by one letter, so keep each spelling exact when
    ''' referencing them.
    ''' </summary>
    <Serializable()> Public Class OrderDeferredReceiptes
        Inherits Generated.OrderInfo.OrderDeferredReceiptes


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Keeps the base schema and then marks it with DatabaseObjectTypeEnum.None.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Item-side class for deferred receipts, extending the Generated type and adding no members of
    ''' its own.
    ''' </summary>
    <Serializable()> Public Class OrderDeferredReceipts
        Inherits Generated.OrderInfo.OrderDeferredReceipts


        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

End Namespace


Namespace OrderInfo


    ''' <summary>
    ''' Plural-side advertising product service class. Like the other plural classes, it overrides
    ''' only InitializeSchema.
    ''' </summary>
    <Serializable()> Public Class OrderDetAdvertisingProductServices
        Inherits Generated.OrderInfo.OrderDetAdvertisingProductServices


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Item-side partner extending Generated.OrderInfo.OrderDetAdvertisingProductService with no
    ''' added members.
    ''' </summary>
    <Serializable()> Public Class OrderDetAdvertisingProductService
        Inherits Generated.OrderInfo.OrderDetAdvertisingProductService


        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' Plural-side class whose base is the Generated type, whereas the OrderDetailAsync item class
    ''' below extends the Base namespace type.
    ''' </summary>
    <Serializable()> Public Class OrderDetailAsyncs
        Inherits Generated.OrderInfo.OrderDetailAsyncs


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Runs the base schema setup first, then sets the database object type, so None is the
        ''' value that remains.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Extends Base.OrderInfo.OrderDetailAsync. Its constructors only forward, so its behavior is
    ''' entirely that of the base.
    ''' </summary>
    <Serializable()> Public Class OrderDetailAsync
        Inherits Base.OrderInfo.OrderDetailAsync


        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' The award nomination classes follow the same two-class pattern, and both extend Generated
    ''' types.
    ''' </summary>
    <Serializable()> Public Class OrderDetailAwardNominations
        Inherits Generated.OrderInfo.OrderDetailAwardNominations


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Same ordering as the other overrides: the base initialization completes before
        ''' DatabaseObjectType is assigned.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    <Serializable()> Public Class OrderDetailAwardNomination
        Inherits Generated.OrderInfo.OrderDetailAwardNomination

        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        ''' <summary>
        ''' Accepts a DataRow alongside the container and passes both through without inspecting
        ''' them.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

End Namespace


Namespace OrderInfo

    ''' <summary>
    ''' Both badge classes extend Base namespace types rather than Generated ones. This plural class
    ''' still overrides InitializeSchema to set DatabaseObjectTypeEnum.None.
    ''' </summary>
    <Serializable()> Public Class OrderDetailBadges
        Inherits Base.OrderInfo.OrderDetailBadges


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Item-side badge class, built from a container, a container and a DataRow, or an ISchema.
    ''' </summary>
    <Serializable()> Public Class OrderDetailBadge
        Inherits Base.OrderInfo.OrderDetailBadge


        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        ''' <summary>
        ''' Redeclared here because constructors are not inherited; the base does the actual
        ''' restoring.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

End Namespace


Namespace OrderInfo

    ''' <summary>
    ''' Plural-side class extending the Generated type, while the OrderDetailCCInfo item class below
    ''' extends the Base one.
    ''' </summary>
    <Serializable()> Public Class OrderDetailCCInfoList
        Inherits Generated.OrderInfo.OrderDetailCCInfoList


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Forwards every constructor to Base.OrderInfo.OrderDetailCCInfo without change.
    ''' </summary>
    <Serializable()> Public Class OrderDetailCCInfo
        Inherits Base.OrderInfo.OrderDetailCCInfo


        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' Three commission-related pairs follow, for commissions, commission details and commission
    ''' payments, and all six classes extend Generated types.
    ''' </summary>
    <Serializable()> Public Class OrderDetailCommissions
        Inherits Generated.OrderInfo.OrderDetailCommissions


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Keeps the base schema configuration and then replaces only its database object type.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Item-side commission class with no members beyond the forwarding constructors.
    ''' </summary>
    <Serializable()> Public Class OrderDetailCommission
        Inherits Generated.OrderInfo.OrderDetailCommission


        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub


        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub


        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

    ''' <summary>
    ''' Plural-side commission detail class, matching the commissions class above in shape.
    ''' </summary>
    <Serializable()> Public Class OrderDetailCommissionDetails
        Inherits Generated.OrderInfo.OrderDetailCommissionDetails


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' If this assignment ran before the base call, the base setup could overwrite it.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Item-side commission detail class built from a container, a container and a DataRow, or a
    ''' schema.
    ''' </summary>
    <Serializable()> Public Class OrderDetailCommissionDetail
        Inherits Generated.OrderInfo.OrderDetailCommissionDetail


        Public Sub New()
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub


    End Class

    ''' <summary>
    ''' Plural-side commission payment class, built from organization ids or a name and a parent
    ''' object.
    ''' </summary>
    <Serializable()> Public Class OrderDetailCommissionPayments
        Inherits Generated.OrderInfo.OrderDetailCommissionPayments


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Item-side commission payment class that adds nothing to its Generated base.
    ''' </summary>
    <Serializable()> Public Class OrderDetailCommissionPayment
        Inherits Generated.OrderInfo.OrderDetailCommissionPayment


        Public Sub New()
        End Sub


        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ''' <summary>
        ''' Deserialization overload passing the stored state straight to the base.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

    End Class

    ''' <summary>
    ''' Plural-side class over Generated.OrderInfo.OrderDetailEftInfoList. The override below is its
    ''' only member besides the forwarding constructors.
    ''' </summary>
    <Serializable()> Public Class OrderDetailEftInfoList
        Inherits Generated.OrderInfo.OrderDetailEftInfoList


        Public Sub New()
        End Sub


        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub


        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub


        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub


        ''' <summary>
        ''' Same ordering rule as the other overrides: the base setup must finish before
        ''' DatabaseObjectType is replaced.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()

            With Me.Schema
                .DatabaseObjectType = DatabaseObjectTypeEnum.None
            End With

        End Sub


    End Class

End Namespace
