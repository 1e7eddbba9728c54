Imports System.ComponentModel
Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	''' <summary>
	''' Serializable together with the deserialization constructor below lets the collection cross a
	''' remoting boundary.
	''' </summary>
	<Serializable()>  _
	Public Class UserDefinedPelvinexAudits
		Inherits BusinessObjectCollection
		Implements IUserDefinedPelvinexAudits

		''' <summary>
		'''	This constructor should only be used if the collection object is instantiated directly from
		'''	code.  This is the default constructor and it creates an entity collection that has no
		'''	parent or foreign key value.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		'''	This constructor should only be used if the collection object is instantiated directly from
		'''	code.  This constructor initializes an entity collection that has no parent object, 
		'''	but a value for the organization and organization unit.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		'''	This constructor should only be used if the collection object is instantiated directly from
		'''	code.  This constructor initializes an entity collection with a name and a parent object.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		''' <summary>
		'''	This is the deserialization constructor.  It only gets called when the object is being
		'''	deserialized after a remoting call.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		''' <summary>
		'''	InitializeClass sets the collection's name, namespace and the list and item
		'''	interfaces and types.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' A name passed to the named constructor is kept. Only an empty name is replaced with
			' the default.
			If (Me.Name.Length = 0) Then
				Me.Name = "UserDefinedPelvinexAudits"
			End If
			Me.CALNENIXNamespace = NamespaceEnum.User_UserDefinedInfo
			Me._ListInterface = GetType(IUserDefinedPelvinexAudits)
			' Implementation types are looked up from the interfaces at run time, so the
			' collection holds whatever type App maps to IUserDefinedPelvinexAudit.
			Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
			Me._ItemInterface = GetType(IUserDefinedPelvinexAudit)
			Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
		End Sub

		''' <summary>
		''' Gets the item at the specified index.
		''' </summary>
		Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexAudit Implements IUserDefinedPelvinexAudits.Item
			Get
				' An index outside 0 to Count - 1 returns Nothing instead of throwing. Callers
				' must test the result for Nothing.
				If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
					Return CType(MyBase.Item(nIndex), IUserDefinedPelvinexAudit)
				Else
					Return Nothing
				End If
			End Get
		End Property

		''' <summary>
		'''	Retrieves the records matching the given key values from the database into the collection.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PlanId As Long, ByVal AuditId As Long) Implements IUserDefinedPelvinexAudits.Fill
			' Clears earlier criteria so that values from a previous Fill are not combined with
			' these keys.
			Me.Filter.Reset()
			' The four criteria are the composite key in KeyPosition order 1 to 4. Together they
			' select at most the one audit they identify.
			Me.Filter.Add("MasterCustomerId", MasterCustomerId)
			' Filter values are passed as strings, so numeric keys are converted here. For
			' example, a SubcustomerId of 5 becomes "5".
			Me.Filter.Add("SubcustomerId", CType(SubcustomerId, String))
			Me.Filter.Add("PlanId", CType(PlanId, String))
			Me.Filter.Add("AuditId", CType(AuditId, String))
			Me.Fill()
		End Sub

		''' <summary>
		'''	Adds a business object to this collection and returns its index.
		''' </summary>
		''' <param name="Item">The object to add to this collection.</param>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedPelvinexAudit) As Integer Implements IUserDefinedPelvinexAudits.Add
			Call MyBase.Add(CType(Item, IBusinessObject))
			' Count - 1 is the new item's position only while the base Add appends at the end.
			' With three items already held, the new one is reported at index 3.
			Return Me.Count - 1
		End Function

		''' <summary>
		'''	A strongly typed AddNew method that returns the appropriate object type.
		'''	It creates a new object, adds it to this collection and returns it.
		''' </summary>
		Public Overridable Overloads Function AddNew() As IUserDefinedPelvinexAudit Implements IUserDefinedPelvinexAudits.AddNew
			' Relies on Add returning the new item's index, so Item hands back the object that was
			' just created and added rather than a neighbour. If Add ever stopped reporting the
			' real position, AddNew would return the wrong record or Nothing.
			Return Me.Item(Me.Add(Me.CreateNew))
		End Function

		''' <summary>
		'''	A strongly type CreateNew method that returns the appropriate object type.
		''' </summary>
		Public Function CreateNew() As IUserDefinedPelvinexAudit Implements IUserDefinedPelvinexAudits.CreateNew
			Dim newItem As IUserDefinedPelvinexAudit = CType(MyBase.BaseCreateNew, IUserDefinedPelvinexAudit)
			newItem.AddedOn = Date.Now
			Return newItem
		End Function

		''' <summary>
		'''	A strongly typed Remove method that calls the base class to handle
		'''	removing the object from the collection.
		''' </summary>
		''' <param name="Item">The strongly typed object to remove from this collection</param>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedPelvinexAudit) Implements IUserDefinedPelvinexAudits.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

		''' <summary>
		'''	The InitializeSchema method builds the schema object that holds the properties
		'''	defined for this object and adds it to the schemas collection.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema
			Dim svpi As StringValuePropertyInfo
			Dim ivpi As IntegerValuePropertyInfo
			Dim lvpi As LongValuePropertyInfo
			Dim dvpi As DateValuePropertyInfo
			Dim cpi As CodePropertyInfo
			Dim lpi As ListPropertyInfo
			Schema = New CALNENIX.API.Core.Schema()
			' Uses _ListInterface, so this depends on InitializeClass having already set it.
			' Otherwise FullName has nothing to read.
			Schema.Name = Me._ListInterface.FullName
			Schema.ItemCaption = "PELVINEX Audit"
			Schema.TableName = "USR_PELVINEX_AUDIT"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
			' MasterCustomerId
			svpi = New CALNENIX.API.Core.StringValuePropertyInfo
			With svpi
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' KeyPosition 1 to 4 across MasterCustomerId, SubcustomerId, PlanId and AuditId
				' forms the composite key. A value of 0 on the other columns leaves them out of
				' it.
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.ReadWrite
				' At most 12 characters, stored as non-Unicode text.
				.MaxLength = 12
			End With
			Schema.Add(svpi)
			' SubcustomerId
			ivpi = New CALNENIX.API.Core.IntegerValuePropertyInfo
			With ivpi
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0
				' SubcustomerId is limited to 0 through 999 and defaults to 0.
				.MaxValue = 999
			End With
			Schema.Add(ivpi)
			' PlanId
			lvpi = New CALNENIX.API.Core.LongValuePropertyInfo
			With lvpi
				.Name = "PlanId"
				.ColumnName = "PLAN_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Plan Id"
				.Description = "Plan Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0
				' The upper bound 999999999999 allows at most twelve digits, well within the range
				' of Long.
				.MaxValue = 999999999999
			End With
			Schema.Add(lvpi)
			' AuditId
			lvpi = New CALNENIX.API.Core.LongValuePropertyInfo
			With lvpi
				.Name = "AuditId"
				.ColumnName = "AUDIT_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Audit Id"
				.Description = "Audit Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 4
				.AccessModifier = AccessModifiers.ReadWrite
				' AuditId is marked auto-numbered, so a newly created item carries the default 0
				' in this key position.
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			Schema.Add(lvpi)
			' DateRequestReceived
			dvpi = New CALNENIX.API.Core.DateValuePropertyInfo
			With dvpi
				.Name = "DateRequestReceived"
				.ColumnName = "DATE_REQUEST_RECEIVED"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Date Request Received"
				.Description = "Date Request Received"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
			End With
			Schema.Add(dvpi)
			' ComplianceOfficer
			svpi = New CALNENIX.API.Core.StringValuePropertyInfo
			With svpi
				.Name = "ComplianceOfficer"
				.ColumnName = "COMPLIANCE_OFFICER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Compliance Officer"
				.Description = "Compliance Officer"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(svpi)
			' DateSubmitted
			dvpi = New CALNENIX.API.Core.DateValuePropertyInfo
			With dvpi
				.Name = "DateSubmitted"
				.ColumnName = "DATE_SUBMITTED"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Date Submitted"
				.Description = "Date Submitted"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
			End With
			Schema.Add(dvpi)
			' Result
			cpi = New CALNENIX.API.Core.CodePropertyInfo
			With cpi
				.Name = "Result"
				.ColumnName = "RESULT"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = PropertyTypeEnum.Code
				.Caption = "Result"
				.Description = "Result"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				' Result is validated against the code list for subsystem USR and type
				' PELVINEX_AUDIT_RESULT. A value outside that list is not a valid code for this
				' column.
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "PELVINEX_AUDIT_RESULT", False))

			End With
			Schema.Add(cpi)
			' DateResult
			dvpi = New CALNENIX.API.Core.DateValuePropertyInfo
			With dvpi
				.Name = "DateResult"
				.ColumnName = "DATE_RESULT"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Date Result"
				.Description = "Date Result"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
			End With
			Schema.Add(dvpi)
			' Notes
			svpi = New CALNENIX.API.Core.StringValuePropertyInfo
			With svpi
				.Name = "Notes"
				.ColumnName = "NOTES"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Notes"
				.Description = "Notes"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				' Notes is limited to 255 characters.
				.MaxLength = 255
			End With
			Schema.Add(svpi)
			' AddedBy
			svpi = New CALNENIX.API.Core.StringValuePropertyInfo
			With svpi
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				' AddedBy is required and holds at most 20 characters. ChangedBy below has the
				' same length limit but is optional.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 20
			End With
			Schema.Add(svpi)
			' AddedOn
			dvpi = New CALNENIX.API.Core.DateValuePropertyInfo
			With dvpi
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				' AddedOn is required and is given Date.Now as its default value.
				.DefaultValue = Date.Now
			End With
			Schema.Add(dvpi)
			' ChangedBy
			svpi = New CALNENIX.API.Core.StringValuePropertyInfo
			With svpi
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 20
			End With
			Schema.Add(svpi)
			' ChangedOn
			dvpi = New CALNENIX.API.Core.DateValuePropertyInfo
			With dvpi
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
			End With
			Schema.Add(dvpi)
			' ConcurrencyId
			lvpi = New CALNENIX.API.Core.LongValuePropertyInfo
			With lvpi
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				' ConcurrencyId is required and starts at 0 for a new record.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			Schema.Add(lvpi)
			' AuditingAuth
			cpi = New CALNENIX.API.Core.CodePropertyInfo
			With cpi
				.Name = "AuditingAuth"
				.ColumnName = "AUDITING_AUTH"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = PropertyTypeEnum.Code
				.Caption = "Auditing Authority"
				.Description = "Auditing Authority"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
				' AuditingAuth draws its codes from type PELVINEX_AUDIT_AUTH in the same USR
				' subsystem.
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "PELVINEX_AUDIT_AUTH", False))

			End With
			Schema.Add(cpi)
			' StaffSpecialist
			svpi = New CALNENIX.API.Core.StringValuePropertyInfo
			With svpi
				.Name = "StaffSpecialist"
				.ColumnName = "STAFF_SPECIALIST"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Staff Specialist"
				.Description = "Staff Specialist"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 20
			End With
			Schema.Add(svpi)
			' LocationId
			lvpi = New CALNENIX.API.Core.LongValuePropertyInfo
			With lvpi
				.Name = "LocationId"
				.ColumnName = "LOCATION_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Location Id"
				.Description = "Location Id"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			Schema.Add(lvpi)
			' StaffName
			svpi = New CALNENIX.API.Core.StringValuePropertyInfo
			With svpi
				.Name = "StaffName"
				.ColumnName = "STAFF_NAME"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Staff Name"
				.Description = "Staff Name"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(svpi)
			' LocationName
			svpi = New CALNENIX.API.Core.StringValuePropertyInfo
			With svpi
				.Name = "LocationName"
				.ColumnName = "LOCATION_NAME"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataValue
				.Caption = "Location Name"
				.Description = "Location Name"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				' LocationName is limited to 50 characters.
				.MaxLength = 50
			End With
			Schema.Add(svpi)
			' UserDefinedObnoraViewPelvinexAuditinfos
			lpi = New CALNENIX.API.Core.ListPropertyInfo
			With lpi
				.Name = "UserDefinedObnoraViewPelvinexAuditinfos"
				.Type = GetType(IUserDefinedObnoraViewPelvinexAuditinfos)
				.PropertyType = PropertyTypeEnum.List
				.IsValueType = False
				.Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewPelvinexAuditinfos)
				.Relationship.MinOccurs = 0
				.Relationship.MaxOccurs = 0
				' The audit's AuditId and PlanId are pushed into each related audit-info item as
				' foreign keys. The first name in each pair must match a property of this schema,
				' and the second a property of the target schema.
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("AuditId", "AuditId", True, ValuePropogationFlags.TargetParent Or ValuePropogationFlags.SourceIdentityToTargetForeignKey))
				.Relationship.Add(New CALNENIX.API.Core.RelationshipPair("PlanId", "PlanId", True, ValuePropogationFlags.TargetParent Or ValuePropogationFlags.SourceIdentityToTargetForeignKey))
				' Both pairs are flagged True and given the same propagation flags. Changing one
				' key without the other would link the info items by only half the key.
				.Relationship.RelationshipType = RelationshipTypeEnum.Redefining
				.AccessModifier = AccessModifiers.ReadWrite

			End With
			Schema.Add(lpi)
			' Add the schema to the schemas collection
			Me.Schemas.Add(Schema)
		End Sub

		''' <summary>Returns the property descriptors of the item type, using its own
		''' PropertyDescriptors method when it has one.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim mi As System.Reflection.MethodInfo
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexAudit))
			' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class
			' of the item type be found as well.
			mi = t.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public)
			If mi Is Nothing Then
				' If the item type has no such method, the descriptors come from the type's own
				' public properties through TypeDescriptor.
				Return TypeDescriptor.GetProperties(t)
			Else
				' The method is static and takes no arguments, so it is invoked with no target and
				' no parameters.
				Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function
	End Class ' UserDefinedPelvinexAudits
End Namespace ' CALNENIX.API.User.UserDefinedInfo
