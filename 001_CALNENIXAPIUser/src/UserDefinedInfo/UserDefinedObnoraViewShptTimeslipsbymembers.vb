' Gives typed collection access to rows of the USR_OBNORA_VW_SHPT_TimeslipsByMember view on top of
' the CALNENIX BusinessObjectCollection base. InitializeClass resolves the list and item types
' through the application's interface lookup. InitializeSchema describes the view's columns, with
' CustomerId and TimeSlipId as the two-part key. Fill narrows the base filter to one key pair
' before loading, and the typed Item, Add, AddNew, CreateNew and Remove members cast to and from
' the item interface. The shared PropertyDescriptors function gives data binding the item type's
' property metadata.
Option Explicit On
Imports System.ComponentModel

Namespace UserDefinedInfo

		''' <summary>
		''' UserDefinedObnoraViewShptTimeslipsbymembers provides a strongly-typed collection of UserDefinedObnoraViewShptTimeslipsbymember objects
		''' </summary>
		''' <remarks></remarks>
		<Serializable()> _
			Public Class UserDefinedObnoraViewShptTimeslipsbymembers
				Inherits CALNENIX.API.Core.BusinessObjectCollection
				Implements IUserDefinedObnoraViewShptTimeslipsbymembers

	#Region " Constructors (standard) "

				''' <summary>
				''' Creates a new instance of the UserDefinedObnoraViewShptTimeslipsbymembers object. 
				''' </summary>
				''' <remarks>Used by Deserialize</remarks>
				Public Sub New()
				End Sub

				''' <summary>
				''' Creates a new instance of the UserDefinedObnoraViewShptTimeslipsbymembers object. 
				''' </summary>
				''' <param name="OrgId">Used to set the CallingOrgId property.</param>
				''' <param name="OrgUnitId">Used to set the CallingOrgUnitId property.</param>
				''' <remarks></remarks>
				Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
					' The organisation and unit ids go straight to the base constructor, which
					' sets the calling organisation context.
					MyBase.New(OrgId, OrgUnitId)
				End Sub

				''' <summary>
				''' Creates a new instance of the UserDefinedObnoraViewShptTimeslipsbymembers object. 
				''' </summary>
				''' <remarks></remarks>
				Public Sub New(ByVal Name As String, ParentObject As CALNENIX.API.Core.IBusinessObject)
					' A collection built from this constructor keeps the name given here, because
					' InitializeClass only fills in a default when Name is empty.
					MyBase.New(Name, ParentObject)
				End Sub

	#End Region

	#Region " Constructors (special) "

				''' <summary>
				''' This constructor is needed for binary deserialization of the Serializable class;
				''' the base restores the state from the serialization info.
				''' </summary>
				Public Sub New(ByVal info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
					MyBase.New(info, context)
				End Sub

	#End Region

	#Region " Initialize Class "

				''' <summary>
				''' Initializes the object. Called by the New and Deserialize method
				''' </summary>
				''' <remarks></remarks>
				Protected Overrides Sub InitializeClass()
					' A default name is applied only when none was set, so a name passed by a
					' constructor survives.
					If Name.Length() = 0 Then Name = "UserDefinedObnoraViewShptTimeslipsbymembers"
					Me.CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.User
					' The list and item interfaces are stored first, because each one is the key
					' for the concrete type lookup on the line after it.
					_ListInterface = GetType(IUserDefinedObnoraViewShptTimeslipsbymembers)
					' The concrete list type comes from the application's interface-to-type lookup
					' rather than being fixed in this class.
					_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
					_ItemInterface = GetType(IUserDefinedObnoraViewShptTimeslipsbymember)
					_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
				End Sub


	#End Region

	#Region " Public Properties "

				''' <summary>
				''' Gets the UserDefinedObnoraViewShptTimeslipsbymember at the selected index.
				''' </summary>
				''' <param name="nIndex">The index of the UserDefinedObnoraViewShptTimeslipsbymember to Get</param>
				''' <value></value>
				''' <returns></returns>
				''' <remarks></remarks>
				Default Public Shadows ReadOnly Property Item(ByVal nIndex As Int32) As IUserDefinedObnoraViewShptTimeslipsbymember Implements IUserDefinedObnoraViewShptTimeslipsbymembers.Item
					Get
						' The index is range-checked here. With three items, index 3 or -1 returns
						' Nothing instead of raising an error.
						If ((nIndex >= 0 And nIndex < Me.Items.Count)) Then
							Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewShptTimeslipsbymember)
						Else
							Return Nothing
						End If
					End Get
				End Property

	#End Region

	#Region " Public Sub Fill methods "

				''' <summary>
				''' Loads the rows matching one composite key.
				''' </summary>
				Public Overridable Overloads Sub Fill(CustomerId As String, TimeSlipId As Long) Implements IUserDefinedObnoraViewShptTimeslipsbymembers.Fill
					' The filter is reset first so that criteria from an earlier Fill are not
					' combined with this key.
					Filter.Reset()
					Filter.Add("CustomerId", CustomerId)
					' The filter takes string values, so a TimeSlipId of 42 is added as "42".
					Filter.Add("TimeSlipId", CStr(TimeSlipId))
					' The parameterless base Fill then runs the load with the filter built above.
					Fill()
				End Sub

	#End Region

	#Region " Public Add/Remove functions "

				''' <summary>
				''' Adds a new UserDefinedObnoraViewShptTimeslipsbymember object to the collection.
				''' </summary>
				''' <param name="Item">The item to be added.</param>
				''' <returns>The zero-based index that the item was inserted at.</returns>
				''' <remarks></remarks>
				Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewShptTimeslipsbymember) As Int32 Implements IUserDefinedObnoraViewShptTimeslipsbymembers.Add
					MyBase.Add(Item)
					' The index is worked out from Count after the base add. Adding to a
					' collection of three items returns 3.
					Return Me.Count - 1
				End Function

				Public Overridable Function AddNew() As IUserDefinedObnoraViewShptTimeslipsbymember Implements IUserDefinedObnoraViewShptTimeslipsbymembers.AddNew
					' Creates an item, adds it, and reads it back through the range-checked
					' indexer at the index Add returned, so the caller gets the typed instance
					' that now sits in the collection.
					Return Me(Add(CreateNew()))
				End Function

				Public Overloads Function CreateNew() As IUserDefinedObnoraViewShptTimeslipsbymember Implements IUserDefinedObnoraViewShptTimeslipsbymembers.CreateNew
					' BaseCreateNew builds the item, and this cast exposes it through the item
					' interface.
					Return CType(BaseCreateNew(), IUserDefinedObnoraViewShptTimeslipsbymember)
				End Function

				Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewShptTimeslipsbymember) Implements IUserDefinedObnoraViewShptTimeslipsbymembers.Remove
					MyBase.Remove(Item)
				End Sub

	#End Region

	#Region " Standard Shared functions "

			''' <summary>
			''' Builds the metadata that maps each property to a view column, with its type, key
			''' position, required flag and limits, and registers it in Schemas.
			''' </summary>
			Protected Overloads Overrides Sub InitializeSchema()
				'Create the schema...
				Dim oSchema As CALNENIX.API.Core.ISchema
				oSchema = New CALNENIX.API.Core.Schema()
				' The schema is named after the list interface. This relies on _ListInterface,
				' which InitializeClass sets.
				oSchema.Name = Me._ListInterface.FullName
				oSchema.ItemCaption = "USR_OBNORA_VW_SHPT_TimeslipsByMember"
				oSchema.TableName = "USR_OBNORA_VW_SHPT_TimeslipsByMember"
				' The source is marked as a view, not a table.
				oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View

				Dim oCustomerId As New CALNENIX.API.Core.StringValuePropertyInfo()
				With oCustomerId
					.Name = "CustomerId"
					.ColumnName = "CUSTOMER_ID"
	.Type = GetType(String)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Customer Id"
					.Description = "Customer Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					' KeyPosition 1 and, below, 2 make CustomerId then TimeSlipId the composite
					' key that Fill filters on. Columns with position 0 are not part of the key.
					.KeyPosition = 1
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.MaxLength = 12
				End With
				oSchema.Add(oCustomerId)

				Dim oTimeSlipId As New CALNENIX.API.Core.LongValuePropertyInfo()
				With oTimeSlipId
					.Name = "TimeSlipId"
					.ColumnName = "TIME_SLIP_ID"
	.Type = GetType(Long)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Time Slip Id"
					.Description = "Time Slip Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 2
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.DefaultValue = 0
					' TimeSlipId is limited to values from 0 to 999999999999, with 0 as the
					' default.
					.MinValue = 0
					.MaxValue = 999999999999
				End With
				oSchema.Add(oTimeSlipId)

				Dim oTimeslipDate As New CALNENIX.API.Core.StringValuePropertyInfo()
				With oTimeslipDate
					.Name = "TimeslipDate"
					.ColumnName = "TIMESLIP_DATE"
	' The timeslip date is held as a string of up to 8000 characters, not as a date type.
	.Type = GetType(String)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Timeslip Date"
					.Description = "Timeslip Date"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.MaxLength = 8000
				End With
				oSchema.Add(oTimeslipDate)

				Dim oServiceCode As New CALNENIX.API.Core.StringValuePropertyInfo()
				With oServiceCode
					.Name = "ServiceCode"
					.ColumnName = "SERVICE_CODE"
	.Type = GetType(String)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Service Code"
					.Description = "Service Code"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.MaxLength = 24
				End With
				oSchema.Add(oServiceCode)

				Dim oActivityCode As New CALNENIX.API.Core.StringValuePropertyInfo()
				With oActivityCode
					.Name = "ActivityCode"
					.ColumnName = "ACTIVITY_CODE"
	.Type = GetType(String)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Activity Code"
					.Description = "Activity Code"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.MaxLength = 24
				End With
				oSchema.Add(oActivityCode)

				Dim oContactCase As New CALNENIX.API.Core.StringValuePropertyInfo()
				With oContactCase
					.Name = "ContactCase"
					.ColumnName = "CONTACT_CASE"
	.Type = GetType(String)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Contact Case"
					.Description = "Contact Case"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.MaxLength = 8000
				End With
				oSchema.Add(oContactCase)

				Dim oUsername As New CALNENIX.API.Core.StringValuePropertyInfo()
				With oUsername
					.Name = "Username"
					.ColumnName = "USERNAME"
	.Type = GetType(String)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Username"
					.Description = "Username"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.MaxLength = 8000
				End With
				oSchema.Add(oUsername)

				Dim oTimeslipHours As New CALNENIX.API.Core.StringValuePropertyInfo()
				With oTimeslipHours
					.Name = "TimeslipHours"
					.ColumnName = "TIMESLIP_HOURS"
	' Hours are also a string column, so any numeric use needs a conversion by the caller.
	.Type = GetType(String)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Timeslip Hours"
					.Description = "Timeslip Hours"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.MaxLength = 8000
				End With
				oSchema.Add(oTimeslipHours)

				Dim oTimeslipRank As New CALNENIX.API.Core.LongValuePropertyInfo()
				With oTimeslipRank
					.Name = "TimeslipRank"
					.ColumnName = "TIMESLIP_RANK"
	.Type = GetType(Long)
	.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
					.Caption = "Timeslip Rank"
					.Description = "Timeslip Rank"
					.IsValueType = True
					' TimeslipRank is the only column in this schema that is not required.
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared

					.DefaultValue = 0
					.MinValue = -9223372036854775807
					.MaxValue = 9223372036854775807
				End With
				oSchema.Add(oTimeslipRank)

				' The schema takes effect only once it is added to the Schemas collection.
				Schemas.Add(oSchema)
			End Sub

				Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
					' The concrete item type is resolved the same way InitializeClass resolves it,
					' so both agree on the registered type.
					Dim objectType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewShptTimeslipsbymember))
					' FlattenHierarchy lets the lookup also find a public static
					' PropertyDescriptors declared on a base class of the item type.
					Dim method As Reflection.MethodInfo = objectType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Static)
					If (method IsNot Nothing) Then
						' The method is static, so it is invoked with no target and no arguments.
						Return CType(method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
					Else
						' When the item type has no such method, the standard TypeDescriptor
						' reflection over its properties is used instead.
						Return TypeDescriptor.GetProperties(objectType)
					End If
				End Function

	#End Region

	End Class


End Namespace
