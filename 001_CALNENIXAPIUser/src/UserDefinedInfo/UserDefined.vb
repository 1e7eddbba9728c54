' Defines a typed collection and item class for the
' USR_USP_NOTIFY_OBNORA_MTG_VirtualClassInfoTbl_CHRONICLE table on top of the
' BusinessObjectCollection and BusinessObject base classes, followed by interface declarations for
' many other user-defined business objects and their collections. The collection does not name its
' concrete types; InitializeClass records the list and item interfaces and resolves the
' implementing types through App.GetAPITypeForInterface, and InitializeSchema then builds the
' table schema from the list interface that InitializeClass stored. Callers work through the
' interfaces: CreateNew builds an item, Add appends it and returns its index, and the default Item
' property reads it back, which is how AddNew chains the three. Each declared collection interface
' repeats that same member set for its item interface, and all but one also declare a Fill whose
' parameters repeat leading fields of the item.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Milerel.DataAccess
Imports Milerel.Shared
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.API.User.UserDefinedInfo

Namespace UserDefinedInfo
#Region "Classes"
#Region "USR_USP_NOTIFY_OBNORA_MEETING_VirtualClassInfo_tbl_CHRONICLE Class "
	''' <summary>
	''' Typed list over rows of the chronicle table; its members shadow the untyped base members so
	''' callers receive the chronicle item interface instead of IBusinessObject.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles 
		Inherits BusinessObjectCollection
		Implements IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles
		#Region "Constructors"

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Passes the organization and organization unit context straight to the base collection.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' Creates a named collection owned by a parent business object; InitializeClass only
		''' replaces Name when it is empty, so a non-empty name given here is not overwritten there.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		''' <summary>
		''' Deserialization constructor; all state is restored by the base class, since this class
		''' adds no fields of its own.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region
		#Region "Initialization Methods"
		''' <summary>
		''' Sets the metadata the base collection works from: default name, CALNENIX namespace, and
		''' the list and item interfaces with the concrete types resolved for them, so the item type
		''' CreateNew builds is whatever App.GetAPITypeForInterface returns for the item interface.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' Only an empty name is replaced; Name is read through Length, so it must not be
			' Nothing at this point.
			If Name.Length = 0 Then Name = "UserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles"
			CALNENIXNamespace = Enumerations.NamespaceEnum.USPNotifyObnoRaMeetingVirtualClassInfoChron
			_ListInterface = GetType(IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles)
			' _ListInterface must be assigned before this lookup, and InitializeSchema later reads
			' the same field, which is why the interface is stored first.
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		''' <summary>
		''' Typed indexer that returns Nothing for an out-of-range index instead of throwing; for
		''' example with three items, indexes 0 to 2 return items while -1 or 3 return Nothing, so
		''' callers must check the result.
		''' </summary>
		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle Implements IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles.Item
			Get
				' And evaluates both comparisons every time; either failing sends control to the
				' Nothing branch.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle)
				Else
					Return Nothing
				End If
			End Get
		End Property


		''' <summary>
		''' Appends through the base and reports the new item's position as Count - 1; with two
		''' items already present, adding a third makes Count 3 and returns 2, which is correct only
		''' because the base appends at the end.
		''' </summary>
		Public Overridable Shadows Function Add(ByVal Item As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle) As Integer Implements IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles.Add 

			MyBase.Add(DirectCast(Item, IBusinessObject))
			Return Count - 1
		End Function

		''' <summary>
		''' Chains CreateNew, Add and the default indexer: the index Add returns is used directly to
		''' read the item back, so the returned object is the one now held in the collection.
		''' </summary>
		Public Overridable Shadows Function AddNew() As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle Implements IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles.AddNew
			Return Me(Add(CreateNew))
		End Function

		''' <summary>
		''' Builds a new item through the base factory and casts it to the item interface; AddNew
		''' still passes the result to Add, so a caller of CreateNew alone must call Add to put the
		''' item in the list.
		''' </summary>
		Public Shadows Function CreateNew() As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle Implements IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles.CreateNew
			' DirectCast throws if the base produces an object that does not implement the item
			' interface, which depends on the type resolved in InitializeClass.
			Return DirectCast(MyBase.BaseCreateNew(), IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle)
		End Function

		''' <summary>
		''' Typed pass-through to the base Remove; the argument is cast to IBusinessObject before
		''' removal.
		''' </summary>
		Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle) Implements IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles.Remove
			MyBase.Remove(DirectCast(Item, IBusinessObject))
		End Sub


		''' <summary>
		''' Registers one schema describing the backing database table; its Name is the full name of
		''' the list interface stored by InitializeClass, so that method must have run before this
		''' one.
		''' </summary>
		Protected Overrides Sub InitializeSchema()

			Dim sch As ISchema = New Schema
			' If _ListInterface has not been set yet, reading FullName throws
			' NullReferenceException.
			sch.Name = _ListInterface.FullName 
			' Caption and table name use the same literal, so renaming the table means changing
			' both lines.
			sch.ItemCaption = "USR_USP_NOTIFY_OBNORA_MTG_VirtualClassInfoTbl_CHRONICLE"
			sch.TableName = "USR_USP_NOTIFY_OBNORA_MTG_VirtualClassInfoTbl_CHRONICLE"
			' Marks the source as a table rather than another database object kind, which the data
			' layer uses when it addresses the object.
			sch.DatabaseObjectType = DatabaseObjectTypeEnum.Table
			Schemas.Add(sch)


		End Sub

		''' <summary>
		''' Shared lookup of the item's bindable properties without needing an instance: it resolves
		''' the item type, then prefers a public static PropertyDescriptors method on that type,
		''' including inherited static ones through FlattenHierarchy, and falls back to standard
		''' type reflection when none exists.
		''' </summary>
		Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection 
			Dim type As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle))
			Dim itemInfo As System.Reflection.MethodInfo = type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
			' No such static method on the item type or its bases, so TypeDescriptor supplies the
			' properties by ordinary reflection.
			If itemInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(type)
			Else
				' Invoked with no target and no arguments, so the method found must be static and
				' take no parameters for the call to succeed.
				Return CType(itemInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function
		#End Region
	End Class
#End Region
#Region "USR_USP_NOTIFY_OBNORA_MEETING_VirtualClassInfo_tbl_CHRONICLE Class "
	''' <summary>
	''' Item class for one chronicle row; all data handling comes from BusinessObject, and the
	''' constructors only choose how the base is set up.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle 
		Inherits BusinessObject
		Implements IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle

		#Region "Constructors"
		Public Sub New() 
			MyBase.New()
		End Sub

		''' <summary>
		''' Creates an item tied to the collection that owns it.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub

		''' <summary>
		''' Creates an item tied to its collection and backed by an existing DataRow, for rows read
		''' from the database.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		''' <summary>
		''' Creates an item described by a schema, without a container.
		''' </summary>
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		' This function is needed to provide Serialization for this class
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub


		#End Region

	End Class
#End Region
#End Region
#Region "Interface Declarations"
	''' <summary>
	''' Item interface for audit records; each ICode property such as Result or AuditingAuth is
	''' paired with a String property of the same name plus String.
	''' </summary>
	Public Interface IUserDefinedPelvinexAudit
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property PlanId() As Long
		Property AuditId() As Long
		Property DateRequestReceived() As Date
		Property ComplianceOfficer() As String
		Property DateSubmitted() As Date
		Property Result() As ICode
		Property ResultString() As String
		Property DateResult() As Date
		Property Notes() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property AuditingAuth() As ICode
		Property AuditingAuthString() As String
		Property StaffSpecialist() As String
		Property LocationId() As Long
		Property StaffName() As String
		Property LocationName() As String
	End Interface

	''' <summary>
	''' Collection interface for audit items; Fill takes MasterCustomerId, SubcustomerId, PlanId and
	''' AuditId, the same leading fields the item declares, in the same order.
	''' </summary>
	Public Interface IUserDefinedPelvinexAudits
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexAudit
		Function CreateNew() As IUserDefinedPelvinexAudit
		Function AddNew() As IUserDefinedPelvinexAudit
		Function Add(ByVal Item As IUserDefinedPelvinexAudit) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexAudit)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long, ByVal AuditId As Long)
	End Interface

	''' <summary>
	''' Item interface holding an inactive date range per customer, with audit and concurrency
	''' fields.
	''' </summary>
	Public Interface IUserDefinedPelvinexCustomerActivation
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property InactiveStartDate() As Date
		Property InactiveEndDate() As Date
		Property Notes() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Fill for activations narrows by customer and InactiveStartDate, so the start date is part of
	''' the lookup alongside the customer pair.
	''' </summary>
	Public Interface IUserDefinedPelvinexCustomerActivations
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexCustomerActivation
		Function CreateNew() As IUserDefinedPelvinexCustomerActivation
		Function AddNew() As IUserDefinedPelvinexCustomerActivation
		Function Add(ByVal Item As IUserDefinedPelvinexCustomerActivation) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexCustomerActivation)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal InactiveStartDate As Date)
	End Interface

	''' <summary>
	''' Item interface with an ICode ComponentType and its String form.
	''' </summary>
	Public Interface IUserDefinedPelvinexIntake
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property PlanId() As Long
		Property ComponentType() As ICode
		Property ComponentTypeString() As String
		Property DateReceived() As Date
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Fill receives ComponentType as a String while the item exposes it as ICode, so callers pass
	''' the code's string form.
	''' </summary>
	Public Interface IUserDefinedPelvinexIntakes
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexIntake
		Function CreateNew() As IUserDefinedPelvinexIntake
		Function AddNew() As IUserDefinedPelvinexIntake
		Function Add(ByVal Item As IUserDefinedPelvinexIntake) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexIntake)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long, ByVal ComponentType As String)
	End Interface

	''' <summary>
	''' Plan item interface: contact fields, date milestones, boolean flags and decimal prices, with
	''' each ICode property again paired with a String twin.
	''' </summary>
	Public Interface IUserDefinedPelvinexPlan
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property PlanId() As Long
		Property ContactMasterCustomerId() As String
		Property ContactSubcustomerId() As Integer
		Property ContactAddressId() As Long
		Property ContactEmail() As String
		Property ContactPhone() As String
		Property Year() As String
		Property EmployeeCount() As Integer
		Property Status() As ICode
		Property StatusString() As String
		Property PriceLevel() As ICode
		Property PriceLevelString() As String
		Property SourceOrderNumber() As String
		Property DateDataReceived() As Date
		Property DateDataAssigned() As Date
		Property DateExpire() As Date
		Property DateSent() As Date
		Property DateBillingReady() As Date
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property Month() As ICode
		Property MonthString() As String
		Property UpdateContactFlag() As Boolean
		Property UpdateLocationFlag() As Boolean
		Property SharenetFlag() As Boolean
		Property SetupFilesFlag() As Boolean
		Property SetupPhysicalFlag() As Boolean
		Property SignedContractFlag() As Boolean
		Property NonMembershipFlag() As Boolean
		Property RushFlag() As Boolean
		Property PricePerEmp() As Decimal
		Property ProformaOrderNumber() As String
		Property SpecInvoiceDescription() As String
		Property RushPrice() As Decimal
		Property NonMembershipPrice() As Decimal
		Property StaffSpecialist() As String
		Property PlanType() As ICode
		Property PlanTypeString() As String
		Property PlanDescription() As String
		Property AssignEmailSentFlag() As Boolean
		Property AccessPlanId() As Integer
		Property PlanSpecificType() As ICode
		Property PlanSpecificTypeString() As String
		Property EngagementEmailSentFlag() As Boolean
		Property SharenetCompleteFlag() As Boolean
		Property VerifySpecInstrFlag() As Boolean
		Property OtherAssnConcat() As String
		Property PriceLevelAmount() As Decimal
		Property OtherAssnLastUpdate() As Date
		Property BinderCount() As Integer
		Property BinderPrice() As Decimal
	End Interface

	''' <summary>
	''' Plan location item interface; it carries both contact and location address ids alongside
	''' formatted address strings.
	''' </summary>
	Public Interface IUserDefinedPelvinexPlanLocation
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property PlanId() As Long
		Property LocationId() As Long
		Property LocationName() As String
		Property LocationAddressId() As Long
		Property StaffSpecialist() As String
		Property ContactMasterCustomer() As String
		Property ContactSubcustomer() As Integer
		Property ContactAddressId() As Long
		Property ContactPhone() As String
		Property ContactEmail() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property ContactName() As String
		Property StaffName() As String
		Property ContactFormattedAddress() As String
		Property LocationFormattedAddress() As String
		Property LocMasterCustomerId() As String
		Property LocSubcustomerId() As Integer
		Property AccessLocId() As Integer
	End Interface

	''' <summary>
	''' Fill narrows by customer pair, PlanId and LocationId, matching the item's first four
	''' properties.
	''' </summary>
	Public Interface IUserDefinedPelvinexPlanLocations
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexPlanLocation
		Function CreateNew() As IUserDefinedPelvinexPlanLocation
		Function AddNew() As IUserDefinedPelvinexPlanLocation
		Function Add(ByVal Item As IUserDefinedPelvinexPlanLocation) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexPlanLocation)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long, ByVal LocationId As Long)
	End Interface

	''' <summary>
	''' Plan note item interface; PersistFlag is the one boolean among the note fields.
	''' </summary>
	Public Interface IUserDefinedPelvinexPlanNote
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property PlanId() As Long
		Property NoteId() As Long
		Property Note() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property PersistFlag() As Boolean
	End Interface

	''' <summary>
	''' Fill takes the customer pair, PlanId and NoteId, in the item's declared order.
	''' </summary>
	Public Interface IUserDefinedPelvinexPlanNotes
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexPlanNote
		Function CreateNew() As IUserDefinedPelvinexPlanNote
		Function AddNew() As IUserDefinedPelvinexPlanNote
		Function Add(ByVal Item As IUserDefinedPelvinexPlanNote) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexPlanNote)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long, ByVal NoteId As Long)
	End Interface

	''' <summary>
	''' Plan status item interface with an ICode StatusCode, a decimal Weight and completion fields.
	''' </summary>
	Public Interface IUserDefinedPelvinexPlanStatus
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property PlanId() As Long
		Property StatusCode() As ICode
		Property StatusCodeString() As String
		Property Weight() As Decimal
		Property DateComplete() As Date
		Property CompletedBy() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Fill takes StatusCode as a String although the item exposes it as ICode.
	''' </summary>
	Public Interface IUserDefinedPelvinexPlanStatuses
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexPlanStatus
		Function CreateNew() As IUserDefinedPelvinexPlanStatus
		Function AddNew() As IUserDefinedPelvinexPlanStatus
		Function Add(ByVal Item As IUserDefinedPelvinexPlanStatus) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexPlanStatus)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long, ByVal StatusCode As String)
	End Interface

	''' <summary>
	''' Plan collection interface; its Fill narrows by customer pair and PlanId only, the first
	''' three properties of the plan item.
	''' </summary>
	Public Interface IUserDefinedPelvinexPlans
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexPlan
		Function CreateNew() As IUserDefinedPelvinexPlan
		Function AddNew() As IUserDefinedPelvinexPlan
		Function Add(ByVal Item As IUserDefinedPelvinexPlan) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexPlan)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long)
	End Interface

	''' <summary>
	''' Note item interface keyed by ProjectId rather than by customer.
	''' </summary>
	Public Interface IUserDefinedPelvinexSpecNote
		Inherits IBusinessObject
		Property ProjectId() As Long
		Property NoteId() As Long
		Property Note() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Fill takes ProjectId then NoteId, matching the item's first two properties.
	''' </summary>
	Public Interface IUserDefinedPelvinexSpecNotes
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexSpecNote
		Function CreateNew() As IUserDefinedPelvinexSpecNote
		Function AddNew() As IUserDefinedPelvinexSpecNote
		Function Add(ByVal Item As IUserDefinedPelvinexSpecNote) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexSpecNote)
		Sub Fill(ByVal ProjectId As Long, ByVal NoteId As Long)
	End Interface

	''' <summary>
	''' Project item interface with start, projected end and end dates and an ICode ProjectType.
	''' </summary>
	Public Interface IUserDefinedPelvinexSpecProj
		Inherits IBusinessObject
		Property ProjectId() As Long
		Property Staff() As String
		Property Title() As String
		Property Description() As String
		Property DateStart() As Date
		Property DateProjectedEnd() As Date
		Property DateEnd() As Date
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property ProjectType() As ICode
		Property ProjectTypeString() As String
	End Interface

	''' <summary>
	''' Fill takes only ProjectId.
	''' </summary>
	Public Interface IUserDefinedPelvinexSpecProjs
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexSpecProj
		Function CreateNew() As IUserDefinedPelvinexSpecProj
		Function AddNew() As IUserDefinedPelvinexSpecProj
		Function Add(ByVal Item As IUserDefinedPelvinexSpecProj) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexSpecProj)
		Sub Fill(ByVal ProjectId As Long)
	End Interface

	''' <summary>
	''' Task item interface under a project, identified by ProjectId and TaskId.
	''' </summary>
	Public Interface IUserDefinedPelvinexSpecTask
		Inherits IBusinessObject
		Property ProjectId() As Long
		Property TaskId() As Long
		Property Task() As String
		Property DateComplete() As Date
		Property Note() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Fill takes ProjectId then TaskId.
	''' </summary>
	Public Interface IUserDefinedPelvinexSpecTasks
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexSpecTask
		Function CreateNew() As IUserDefinedPelvinexSpecTask
		Function AddNew() As IUserDefinedPelvinexSpecTask
		Function Add(ByVal Item As IUserDefinedPelvinexSpecTask) As Integer
		Sub Remove(ByVal Item As IUserDefinedPelvinexSpecTask)
		Sub Fill(ByVal ProjectId As Long, ByVal TaskId As Long)
	End Interface

	''' <summary>
	''' Account team item interface; TeamRole and SecurityType are ICode properties, each with a
	''' String twin.
	''' </summary>
	Public Interface IUserDefinedAccountTeam
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property AccountId() As Long
		Property UserId() As String
		Property UserName() As String
		Property TeamRole() As ICode
		Property TeamRoleString() As String
		Property SecurityType() As ICode
		Property SecurityTypeString() As String
		Property StartDate() As Date
		Property EndDate() As Date
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Fill narrows by customer pair and AccountId.
	''' </summary>
	Public Interface IUserDefinedAccountTeams
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedAccountTeam
		Function CreateNew() As IUserDefinedAccountTeam
		Function AddNew() As IUserDefinedAccountTeam
		Function Add(ByVal Item As IUserDefinedAccountTeam) As Integer
		Sub Remove(ByVal Item As IUserDefinedAccountTeam)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal AccountId As Long)
	End Interface

	''' <summary>
	''' Read-only view item interface; every property is ReadOnly, and subcustomer ids here are
	''' Decimal rather than the Integer used by most other interfaces.
	''' </summary>
	Public Interface IUserDefinedAllHierarchyView
		Inherits IBusinessObject
		ReadOnly Property ThisMasterCustomerId() As String
		ReadOnly Property ThisSubcustomerId() As Decimal
		ReadOnly Property ThisName() As String
		ReadOnly Property CustomerClassCode() As String
		ReadOnly Property RecordType() As String
		ReadOnly Property OrganizationMasterCustomerId() As String
		ReadOnly Property OrganizationSubcustomerId() As Decimal
		ReadOnly Property OrganizationName() As String
		ReadOnly Property ImmedParentMasterCustomerId() As String
		ReadOnly Property ParentMasterCustomerId() As String
		ReadOnly Property ParentSubcustomerId() As Decimal
		ReadOnly Property ParentName() As String
		ReadOnly Property HasParent() As String
		ReadOnly Property IsMultilevel() As String
		ReadOnly Property NonmemberSubscription() As String
	End Interface

	''' <summary>
	''' Fill takes ThisMasterCustomerId and a Decimal ThisSubcustomerId, matching the view's first
	''' two properties.
	''' </summary>
	Public Interface IUserDefinedAllHierarchyViewList
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedAllHierarchyView
		Function CreateNew() As IUserDefinedAllHierarchyView
		Function AddNew() As IUserDefinedAllHierarchyView
		Function Add(ByVal Item As IUserDefinedAllHierarchyView) As Integer
		Sub Remove(ByVal Item As IUserDefinedAllHierarchyView)
		Sub Fill(ByVal ThisMasterCustomerId As String, ByVal ThisSubcustomerId As Decimal)
	End Interface

	''' <summary>
	''' Collection interface whose item type is IUserDefinedCRM361Badges, declared just below; Fill
	''' takes a Decimal subcustomer id plus BadgeCode.
	''' </summary>
	Public Interface IUserDefinedCRM361Badgees
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCRM361Badges
		Function CreateNew() As IUserDefinedCRM361Badges
		Function AddNew() As IUserDefinedCRM361Badges
		Function Add(ByVal Item As IUserDefinedCRM361Badges) As Integer
		Sub Remove(ByVal Item As IUserDefinedCRM361Badges)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Decimal, ByVal BadgeCode As String)
	End Interface

	''' <summary>
	''' Badge item interface with only the customer pair, BadgeCode and AddedOn, and none of the
	''' ChangedBy or ConcurrencyId fields many other items carry.
	''' </summary>
	Public Interface IUserDefinedCRM361Badges
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Decimal
		Property BadgeCode() As String
		Property AddedOn() As Date
	End Interface

	''' <summary>
	''' Report row item interface with a decimal BadgeCount.
	''' </summary>
	Public Interface IUserDefinedCRM361BadgesReport
		Inherits IBusinessObject
		Property BadgeCode() As String
		Property NewOld() As String
		Property BadgeCount() As Decimal
	End Interface

	''' <summary>
	''' The only collection interface here that declares no Fill, so it offers just the indexer,
	''' CreateNew, AddNew, Add and Remove.
	''' </summary>
	Public Interface IUserDefinedCRM361BadgesReports
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCRM361BadgesReport
		Function CreateNew() As IUserDefinedCRM361BadgesReport
		Function AddNew() As IUserDefinedCRM361BadgesReport
		Function Add(ByVal Item As IUserDefinedCRM361BadgesReport) As Integer
		Sub Remove(ByVal Item As IUserDefinedCRM361BadgesReport)
	End Interface

	''' <summary>
	''' Item interface pairing ICode TopicCode and TopicSubcode with String forms, plus a UserId and
	''' an ActiveFlag.
	''' </summary>
	Public Interface IUserDefinedCallCenterNotification
		Inherits IBusinessObject
		Property TopicCode() As ICode
		Property TopicCodeString() As String
		Property TopicSubcode() As ICode
		Property TopicSubcodeString() As String
		Property UserId() As String
		Property ActiveFlag() As Boolean
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Fill takes both topic codes as Strings plus UserId.
	''' </summary>
	Public Interface IUserDefinedCallCenterNotifications
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCallCenterNotification
		Function CreateNew() As IUserDefinedCallCenterNotification
		Function AddNew() As IUserDefinedCallCenterNotification
		Function Add(ByVal Item As IUserDefinedCallCenterNotification) As Integer
		Sub Remove(ByVal Item As IUserDefinedCallCenterNotification)
		Sub Fill(ByVal TopicCode As String, ByVal TopicSubcode As String, ByVal UserId As String)
	End Interface

	''' <summary>
	''' Read-only view item interface; all its properties are ReadOnly.
	''' </summary>
	Public Interface IUserDefinedCampaignView
		Inherits IBusinessObject
		ReadOnly Property Resulted() As String
		ReadOnly Property MasterCustomerId() As String
		ReadOnly Property SubcustomerId() As Integer
		ReadOnly Property KeyCode() As String
		ReadOnly Property AddedOn() As Date
		ReadOnly Property ContactMethodCode() As String
	End Interface

	''' <summary>
	''' Fill narrows the view by customer pair only.
	''' </summary>
	Public Interface IUserDefinedCampaignViewList
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCampaignView
		Function CreateNew() As IUserDefinedCampaignView
		Function AddNew() As IUserDefinedCampaignView
		Function Add(ByVal Item As IUserDefinedCampaignView) As Integer
		Sub Remove(ByVal Item As IUserDefinedCampaignView)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer)
	End Interface

	''' <summary>
	''' Item interface for progress toward a requirement, with required, completed and remaining
	''' counts and a completion flag.
	''' </summary>
	Public Interface IUserDefinedCertificationCustomerProgress
		Inherits IBusinessObject
		Property MasterCustomerId() As String
		Property SubcustomerId() As Integer
		Property CertificationCode() As String
		Property RequirementId() As Integer
		Property RqrdCourseCount() As Integer
		Property BeginDate() As Date
		Property EndDate() As Date
		Property CourseCount() As Integer
		Property RqmtComplete() As Boolean
		Property RemainingCourseCount() As Integer
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
	End Interface

	''' <summary>
	''' Fill takes the customer pair, CertificationCode and RequirementId, the item's first four
	''' properties.
	''' </summary>
	Public Interface IUserDefinedCertificationCustomerProgresses
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCertificationCustomerProgress
		Function CreateNew() As IUserDefinedCertificationCustomerProgress
		Function AddNew() As IUserDefinedCertificationCustomerProgress
		Function Add(ByVal Item As IUserDefinedCertificationCustomerProgress) As Integer
		Sub Remove(ByVal Item As IUserDefinedCertificationCustomerProgress)
		Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal CertificationCode As String, ByVal RequirementId As Integer)
	End Interface

	''' <summary>
	''' Note item interface whose NoteId is declared last, after the audit fields.
	''' </summary>
	Public Interface IUserDefinedChangeNote
		Inherits IBusinessObject
		Property ChangeId() As Long
		Property Note() As String
		Property AddedBy() As String
		Property AddedOn() As Date
		Property ChangedBy() As String
		Property ChangedOn() As Date
		Property ConcurrencyId() As Long
		Property NoteId() As Long
	End Interface

	''' <summary>
	''' Fill takes ChangeId then NoteId even though NoteId comes last among the item's properties.
	''' </summary>
	Public Interface IUserDefinedChangeNotes
		Inherits IBusinessObjectCollection
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedChangeNote
		Function CreateNew() As IUserDefinedChangeNote
		Function AddNew() As IUserDefinedChangeNote
		Function Add(ByVal Item As IUserDefinedChangeNote) As Integer
		Sub Remove(ByVal Item As IUserDefinedChangeNote)
		Sub Fill(ByVal ChangeId As Long, ByVal NoteId As Long)
	End Interface
#End Region
End Namespace
