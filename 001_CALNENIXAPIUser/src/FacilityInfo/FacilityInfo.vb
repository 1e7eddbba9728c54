' Wraps the facility order, product and room-schedule business objects in seven pairs of thin
' subclasses, each pair made of a plural collection class and a singular record class. Every
' constructor only forwards its arguments to the matching base constructor, so creating a new
' object, loading one from a DataRow and deserializing one all behave exactly as the base classes
' define. Each collection class overrides InitializeSchema so that the base builds the schema
' first and the override then marks it as a GroupBy object. The base types come from either the
' Generated or the Base namespace, and no record class here adds a member, so any change to record
' behavior belongs in those bases or in new overrides here.
Imports Base = CALNENIX.API.Base
Imports Filters = CALNENIX.API.Base
Imports Generated = CALNENIX.API.Generated
Imports Core = CALNENIX.API.Core
Imports FacilityInfo = CALNENIX.Shared
Imports [Shared] = CALNENIX.Shared
Imports ProductLine = CALNENIX.Shared
Imports System.Data
Imports System.Data.SqlClient
Imports System
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic
Namespace FacilityInfo
    ''' <summary>
    ''' Control Class for FacilityOrderDetails objects.
    ''' </summary>
    ''' <remarks>Used for grouping the facility order detail.</remarks>
    <Serializable()> _
    Public Class FacilityOrderDetails
        Inherits Generated.FacilityInfo.FacilityOrderDetails

        ''' <summary>
        ''' Forwards to the base default constructor and does no setup of its own, so a collection
        ''' built this way starts with only what the base provides.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' The organization and org-unit ids pass through unchanged; nothing here checks for
            ' empty or Nothing values, so any validation rests with the base constructor.
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            ' Name and parent object are handed to the base as given, for building this collection
            ' beneath another business object.
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Visual Basic does not inherit constructors, so without this overload an instance of
            ' this subclass could not be rebuilt through ISerializable deserialization; restoring
            ' its state from info is left entirely to the base.
            MyBase.New(info, context)
        End Sub
        ''' <remarks>Set DatabaseObjectType to GroupBy</remarks>
        Protected Overrides Sub InitializeSchema()
            ' The base schema setup must run first, because if DatabaseObjectType were assigned
            ' before this call, the base could set the property again and undo the GroupBy value.
            MyBase.InitializeSchema()

            Dim _Schema As Core.ISchema

            ' Me.Schema is read only after the base call, so the override changes the same schema
            ' object that the base has just prepared.
            _Schema = Me.Schema

            ' GroupBy replaces whatever object type the base assigned; the record class
            ' FacilityOrderDetail below never changes this property for its own schema.
            _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
        End Sub
    End Class

    ''' <summary>
    ''' Data Class for Facility Rooms Order Details.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityOrderDetail
        Inherits Generated.FacilityInfo.FacilityOrderDetail

        ''' <summary>
        ''' The record's default constructor adds nothing; its fields are whatever the Generated
        ''' base initializes.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
            ' The container ties this record to its owning collection and is passed on without
            ' inspection.
            MyBase.New(Container)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
            ' The base reads the initial field values from Row; this class never touches the row
            ' itself.
            MyBase.New(Container, Row)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Schema As Core.ISchema)
            ' This overload builds a record from a schema alone, with no container argument,
            ' leaving all use of that schema to the base.
            MyBase.New(Schema)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Lets a deserialized FacilityOrderDetail come back as this subclass rather than
            ' failing for lack of a matching constructor.
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Control Class for FacilityOrderDetailFoods objects.
    ''' </summary>
    ''' <remarks>Used for grouping the facility order detail foods.</remarks>
    <Serializable()> _
    Public Class FacilityOrderDetailFoods
        Inherits Generated.FacilityInfo.FacilityOrderDetailFoods

        ''' <summary>
        ''' The food-detail grouping follows the same constructor pattern as FacilityOrderDetails,
        ''' and each overload only delegates.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <remarks>Set DatabaseObjectType to GroupBy</remarks>
        Protected Overrides Sub InitializeSchema()
            ' This override keeps the same order as the others, with the base schema first and the
            ' GroupBy marking after it.
            MyBase.InitializeSchema()

            Dim _Schema As Core.ISchema

            _Schema = Me.Schema

            ' Removing this line would leave the food-detail collection with whatever object type
            ' the Generated base assigns.
            _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
        End Sub
    End Class

    ''' <summary>
    ''' Data Class for Facility Order Detail Foods.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityOrderDetailFood
        Inherits Base.FacilityInfo.FacilityOrderDetailFood

        ''' <summary>
        ''' Unlike FacilityOrderDetail, this record derives from the Base namespace type, so its
        ''' behavior comes from that class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
            ' Both the container and the row go straight to the base, which decides how the row's
            ' columns map onto the record.
            MyBase.New(Container, Row)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Control Class for FacilityOrderDetailOptions objects.
    ''' </summary>
    ''' <remarks>Used for grouping the facility order detail options.</remarks>
    <Serializable()> _
    Public Class FacilityOrderDetailOptions
        Inherits Generated.FacilityInfo.FacilityOrderDetailOptions

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <remarks>Set DatabaseObjectType to GroupBy</remarks>
        Protected Overrides Sub InitializeSchema()
            ' Runs the base schema setup before anything else, so that any schema the base builds
            ' is complete before the GroupBy override is applied.
            MyBase.InitializeSchema()

            Dim _Schema As Core.ISchema

            _Schema = Me.Schema

            ' The options collection is marked GroupBy in the same way as the other collection
            ' classes in this namespace.
            _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
        End Sub
    End Class

    ''' <summary>
    ''' Data Class for Facility Order Detail Options.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityOrderDetailOption
        Inherits Base.FacilityInfo.FacilityOrderDetailOption

        ''' <summary>
        ''' This option record also derives from a Base namespace type and adds no fields or
        ''' overrides of its own.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
            ' Loading from a DataRow is handled entirely by the base constructor.
            MyBase.New(Container, Row)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Control Class for FacilityProductFacilities List objects.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityProductFacilities
        Inherits Generated.FacilityInfo.FacilityProductFacilities

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' The ids are forwarded unchanged, as in every OrgId and OrgUnitId overload in this
            ' file.
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <remarks>Set DatabaseObjectType to GroupBy</remarks>
        Protected Overrides Sub InitializeSchema()
            ' Base initialization comes first so that the GroupBy assignment below is the last
            ' write to DatabaseObjectType in this override.
            MyBase.InitializeSchema()

            Dim _Schema As Core.ISchema

            _Schema = Me.Schema

            ' Marks the product-facility collection as GroupBy.
            _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
        End Sub
    End Class

    ''' <summary>
    ''' Data Class for the FacilityProductFacility records.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityProductFacility
        Inherits Base.FacilityInfo.FacilityProductFacility

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
            ' Records built from rows are attached to the given container by the base, not by this
            ' class.
            MyBase.New(Container, Row)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class


    ''' <summary>
    ''' Control Class for FacilityProductFacilityRooms objects.
    ''' </summary>
    ''' <remarks>Used for grouping the facility product facility rooms.</remarks>
    <Serializable()> _
    Public Class FacilityProductFacilityRooms
        Inherits Generated.FacilityInfo.FacilityProductFacilityRooms

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <remarks>Set DatabaseObjectType to GroupBy</remarks>
        Protected Overrides Sub InitializeSchema()
            ' The same two-step schema setup is used here: base first, then the override.
            MyBase.InitializeSchema()

            Dim _Schema As Core.ISchema

            _Schema = Me.Schema

            ' Without this assignment, the product-facility rooms collection would keep the object
            ' type set by its Generated base.
            _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
        End Sub
    End Class

    ''' <summary>
    ''' Data Class for the FacilityProductFacilityRoom records.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityProductFacilityRoom
        Inherits Base.FacilityInfo.FacilityProductFacilityRoom

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
            ' Passes the container and row through unchanged to the Base namespace room record.
            MyBase.New(Container, Row)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Control Class for FacilityProductOptions List objects.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityProductOptions
        Inherits Generated.FacilityInfo.FacilityProductOptions

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <remarks>Set DatabaseObjectType to GroupBy</remarks>
        Protected Overrides Sub InitializeSchema()
            ' Calls the base before reading Schema, matching every other InitializeSchema override
            ' in this file.
            MyBase.InitializeSchema()

            Dim _Schema As Core.ISchema

            _Schema = Me.Schema

            ' Marks the product-options collection as GroupBy.
            _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
        End Sub
    End Class

    ''' <summary>
    ''' Data Class for FacilityProductOption records.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityProductOption
        Inherits Generated.FacilityInfo.FacilityProductOption

        ''' <summary>
        ''' Like FacilityOrderDetail, this record derives from the Generated namespace rather than
        ''' from Base.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>
    ''' Control Class for FacilityRoomScheduleFoods List objects.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityRoomScheduleFoods
        Inherits Base.FacilityInfo.FacilityRoomScheduleFoods

        ''' <summary>
        ''' This is the one collection here whose base comes from the Base namespace, yet it still
        ''' overrides InitializeSchema in the same way as the Generated-based collections.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
        ''' <remarks>Set DatabaseObjectType to GroupBy</remarks>
        Protected Overrides Sub InitializeSchema()
            ' The order still matters with a Base namespace parent, because the base schema must
            ' exist before the object type can be overridden.
            MyBase.InitializeSchema()

            Dim _Schema As Core.ISchema

            _Schema = Me.Schema

            ' Marks the room-schedule food collection as GroupBy.
            _Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.GroupBy
        End Sub
    End Class

    ''' <summary>
    ''' Data Class for FacilityRoomScheduleFood record.
    ''' </summary>
    <Serializable()> _
    Public Class FacilityRoomScheduleFood
        Inherits Base.FacilityInfo.FacilityRoomScheduleFood

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
            ' Row data goes straight to the Base namespace record, which fills in the schedule
            ' food fields.
            MyBase.New(Container, Row)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal Schema As Core.ISchema)
            MyBase.New(Schema)
        End Sub
        ''' <exclude/>
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' This deserialization overload makes sure a serialized schedule food record is
            ' rebuilt as this subclass.
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
