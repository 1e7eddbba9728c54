' Defines meeting-related business objects in thirteen pairs, each a plural collection type
' followed by its singular item type. Every constructor only forwards its arguments to the
' matching base constructor, so loading, row binding and deserialization all happen in the base
' classes. Every collection type also overrides InitializeSchema: it lets the base build the
' schema first and then sets the schema's DatabaseObjectType to Undefined. The item types add
' nothing beyond constructors. Bases come from either CALNENIX.API.Base or CALNENIX.API.Generated,
' so a behavior change belongs in whichever base the Inherits clause names.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Base  
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared.SharedGlobalDeclarations

Namespace MeetingInfo
		
	''' <summary>
	''' Collection type for badge configuration details, derived from the Generated namespace. It
	''' carries its own Serializable attribute because that attribute is not inherited, and runtime
	''' serialization of this subclass needs it.
	''' </summary>
	<Serializable()> _
	Public Class MeetingBadgeConfigDetails
		Inherits CALNENIX.API.Generated.MeetingInfo.MeetingBadgeConfigDetails
		
		#Region " Methods to Customize MeetingBadgeConfigDetailsImpl "

		''' <summary>
		''' Visual Basic does not inherit constructors, so each base overload that callers use must
		''' be re-declared and forwarded here. Removing one makes that overload unavailable on this
		''' type.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' OrgId and OrgUnitId go to the base exactly as given, with no trimming, defaulting or
		''' Nothing check at this level.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		''' <summary>
		''' Name and ParentObject are forwarded as they are. This subclass has no fields, so it
		''' keeps no copy of either.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		''' <summary>
		''' This is the deserialization constructor that the runtime calls when it rebuilds an
		''' instance of this type. Both arguments go to the base without being read here.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The base runs first, so the assignment below comes after any value the base sets.
			' Reversing the order would let the base's DatabaseObjectType win over Undefined.
			Call MyBase.InitializeSchema
			With Me.Schema
				' Only DatabaseObjectType changes; every other schema setting stays as the base
				' left it.
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type paired with MeetingBadgeConfigDetails, but derived from CALNENIX.API.Base. The
	''' full qualification keeps the Inherits clause pointing at the same-named base rather than at
	''' this class itself.
	''' </summary>
	<Serializable()> _
	Public Class MeetingBadgeConfigDetail
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingBadgeConfigDetail
		
		#Region " Methods to Customize MeetingBadgeConfigDetailImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Container is the owning collection. Nothing here checks it for Nothing, so whatever the
		''' base does with a missing container applies unchanged.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		''' <summary>
		''' In the row-binding constructor, Container and Row reach the base in that order. This
		''' subclass reads no column from the row itself.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		''' <summary>
		''' The base has this serialization signature, so keeping it here lets the runtime rebuild
		''' this subclass through the same path.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection type for badge configuration masters, also derived from the Generated namespace.
	''' Its schema override matches MeetingBadgeConfigDetails, so both end with DatabaseObjectType
	''' set to Undefined.
	''' </summary>
	<Serializable()> _
	Public Class MeetingBadgeConfigMasters
		Inherits CALNENIX.API.Generated.MeetingInfo.MeetingBadgeConfigMasters
		
		#Region " Methods to Customize MeetingBadgeConfigMastersImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The same order rule applies as in the other collection types: base first, then the
			' Undefined assignment, so the override's value is the one that stays.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingBadgeConfigMasters. It derives from CALNENIX.API.Base rather than
	''' Generated, so the two sides of this pair are changed in different base namespaces.
	''' </summary>
	<Serializable()> _
	Public Class MeetingBadgeConfigMaster
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingBadgeConfigMaster
		
		#Region " Methods to Customize MeetingBadgeConfigMasterImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		''' <summary>
		''' Row and Container are forwarded untouched; no column of Row is read at this level.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Facility room collection derived from CALNENIX.API.Base. Even with that base it still
	''' overrides InitializeSchema to set DatabaseObjectType to Undefined.
	''' </summary>
	<Serializable()> _
	Public Class MeetingFacilityRooms
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingFacilityRooms
		
		#Region " Methods to Customize MeetingFacilityRoomsImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Both identifiers pass through without validation, so any value, Nothing included,
		''' reaches the base as given.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' MyBase.InitializeSchema must stay the first statement. Moving the With block above
			' it would let any DatabaseObjectType the base assigns replace Undefined.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingFacilityRooms. Like its collection, it derives from CALNENIX.API.Base.
	''' </summary>
	<Serializable()> _
	Public Class MeetingFacilityRoom
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingFacilityRoom
		
		#Region " Methods to Customize MeetingFacilityRoomImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		''' <summary>
		''' Binding to a DataRow is left entirely to the base; this class adds no column handling.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of parent product tracks on a CALNENIX.API.Base ancestor, with the same Undefined
	''' schema override as the other collections here.
	''' </summary>
	<Serializable()> _
	Public Class MeetingParentProductTracks
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingParentProductTracks
		
		#Region " Methods to Customize MeetingParentProductTracksImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' Base schema setup first, then the override. The result is the base schema with
			' DatabaseObjectType set to Undefined.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingParentProductTracks, derived from CALNENIX.API.Base and adding only
	''' forwarding constructors.
	''' </summary>
	<Serializable()> _
	Public Class MeetingParentProductTrack
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingParentProductTrack
		
		#Region " Methods to Customize MeetingParentProductTrackImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		''' <summary>
		''' Only the owning collection is passed, without a row. Any defaults for the new item come
		''' from the base.
		''' </summary>
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of product locations, derived from CALNENIX.API.Base. Its constructor set matches
	''' the other collection types: parameterless, organization pair, name with parent, and
	''' serialization.
	''' </summary>
	<Serializable()> _
	Public Class MeetingProductLocations
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingProductLocations
		
		#Region " Methods to Customize MeetingProductLocationsImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		''' <summary>
		''' ParentObject is handed on as the parent link. No type check of the parent happens here.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The base must run first so its schema work is done before the single override below
			' is applied.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingProductLocations, on a CALNENIX.API.Base ancestor.
	''' </summary>
	<Serializable()> _
	Public Class MeetingProductLocation
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingProductLocation
		
		#Region " Methods to Customize MeetingProductLocationImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of requirement actuals, derived from the Generated namespace rather than Base. It
	''' keeps the same schema override as every other collection type in this namespace.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRequirementActuals
		Inherits CALNENIX.API.Generated.MeetingInfo.MeetingRequirementActuals
		
		#Region " Methods to Customize MeetingRequirementActualsImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' Keeps the base-then-override order, so Undefined is the final DatabaseObjectType.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingRequirementActuals. It derives from CALNENIX.API.Base, although its
	''' collection derives from Generated.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRequirementActual
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRequirementActual
		
		#Region " Methods to Customize MeetingRequirementActualImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of requirement inventories, derived from the Generated namespace.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRequirementInventories
		Inherits CALNENIX.API.Generated.MeetingInfo.MeetingRequirementInventories
		
		#Region " Methods to Customize MeetingRequirementInventoriesImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Call MyBase.InitializeSchema
			' The With block reads Me.Schema once for the block, and only one member is set inside
			' it.
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingRequirementInventories, on a CALNENIX.API.Base ancestor.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRequirementInventory
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRequirementInventory
		
		#Region " Methods to Customize MeetingRequirementInventoryImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of room capacities, derived from the Generated namespace.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRoomCapacities
		Inherits CALNENIX.API.Generated.MeetingInfo.MeetingRoomCapacities
		
		#Region " Methods to Customize MeetingRoomCapacitiesImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The base schema is built first; the following With block then sets only
			' DatabaseObjectType.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingRoomCapacities, derived from CALNENIX.API.Base.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRoomCapacity
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRoomCapacity
		
		#Region " Methods to Customize MeetingRoomCapacityImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of room costs, derived from CALNENIX.API.Base, with the standard Undefined schema
	''' override.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRoomCosts
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRoomCosts
		
		#Region " Methods to Customize MeetingRoomCostsImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The order matters here as in every collection type: base first, override second.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingRoomCosts. All five constructors only forward to the same-named Base
	''' class.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRoomCost
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRoomCost
		
		#Region " Methods to Customize MeetingRoomCostImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of room schedule details, derived from CALNENIX.API.Base.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRoomScheduleDetails
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRoomScheduleDetails
		
		#Region " Methods to Customize MeetingRoomScheduleDetailsImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Call MyBase.InitializeSchema
			With Me.Schema
				' Undefined is set after the base schema exists. No other schema member is
				' touched.
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingRoomScheduleDetails, on a CALNENIX.API.Base ancestor.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRoomScheduleDetail
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRoomScheduleDetail
		
		#Region " Methods to Customize MeetingRoomScheduleDetailImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of room schedule masters, derived from CALNENIX.API.Base.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRoomScheduleMasters
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRoomScheduleMasters
		
		#Region " Methods to Customize MeetingRoomScheduleMastersImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Call MyBase.InitializeSchema
			' The With block targets the schema the base just initialized. Only DatabaseObjectType
			' is changed.
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingRoomScheduleMasters, derived from CALNENIX.API.Base.
	''' </summary>
	<Serializable()> _
	Public Class MeetingRoomScheduleMaster
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingRoomScheduleMaster
		
		#Region " Methods to Customize MeetingRoomScheduleMasterImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of schedule parameters, derived from the Generated namespace.
	''' </summary>
	<Serializable()> _
	Public Class MeetingScheduleParameters
		Inherits CALNENIX.API.Generated.MeetingInfo.MeetingScheduleParameters
		
		#Region " Methods to Customize MeetingScheduleParametersImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' The base runs first so the Undefined assignment below is the last one applied.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingScheduleParameters. Unlike most item types in this namespace, it
	''' derives from the Generated namespace, the same as its collection.
	''' </summary>
	<Serializable()> _
	Public Class MeetingScheduleParameter
		Inherits CALNENIX.API.Generated.MeetingInfo.MeetingScheduleParameter
		
		#Region " Methods to Customize MeetingScheduleParameterImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Collection of session product tracks, derived from the Generated namespace.
	''' </summary>
	<Serializable()> _
	Public Class MeetingSessionProductTracks
		Inherits CALNENIX.API.Generated.MeetingInfo.MeetingSessionProductTracks
		
		#Region " Methods to Customize MeetingSessionProductTracksImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name,ParentObject)
		End Sub
	
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		''' This method Initialize the schema information for the object. 
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			' Same base-then-override order as the other collections, leaving DatabaseObjectType
			' as Undefined.
			Call MyBase.InitializeSchema
			With Me.Schema
				.DatabaseObjectType = DatabaseObjectTypeEnum.Undefined
			End With
			Return
		End Sub

		#End Region
	    
		End Class
		
	''' <summary>
	''' Item type for MeetingSessionProductTracks. It derives from CALNENIX.API.Base while its
	''' collection uses Generated.
	''' </summary>
	<Serializable()> _
	Public Class MeetingSessionProductTrack
		Inherits CALNENIX.API.Base.MeetingInfo.MeetingSessionProductTrack
		
		#Region " Methods to Customize MeetingSessionProductTrackImpl "

		Public Sub New()
			MyBase.New
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub
		
		Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
			MyBase.New(Container,Row)
		End Sub
		
		Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
			MyBase.New(Schema)
		End Sub
		
		''' <summary>
		''' The serialization constructor passes both arguments on unread, matching every other item
		''' type here.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info,context)
		End Sub

		#End Region
	    
		End Class
		
End Namespace
