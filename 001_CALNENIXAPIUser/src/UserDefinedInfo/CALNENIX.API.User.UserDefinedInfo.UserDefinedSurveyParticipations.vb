' Holds UserDefinedSurveyParticipation records and describes how they map to the
' USR_SURVEY_PARTICIPATION table. InitializeClass names the collection and resolves the concrete
' list and item types from their interfaces through [Global].App. InitializeSchema then builds the
' column map, and it reads _ListInterface, so it depends on InitializeClass having run first. Fill
' narrows loading to one MasterCustomerId, SubcustomerId and ParticipantId combination before
' calling the base Fill. AddNew chains CreateNew, Add and Item to return a new typed record
' already placed in the collection.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace UserDefinedInfo
	''' --------------------------------------------------------------------------------------------
	''' <summary>
	''' Represents a collection of UserDefinedSurveyParticipation objects.
	''' </summary>
	''' --------------------------------------------------------------------------------------------
	<Serializable()>  _
	Public Class UserDefinedSurveyParticipations
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedSurveyParticipations

		#Region "Class Constructors"

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Create and returns a new instance of the UserDefinedSurveyParticipations class.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Sub New()
			MyBase.New()
		End Sub

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Initializes a new instance of the UserDefinedSurveyParticipations class for the specified
		''' Organization Id and Organization Unit Id.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			' Scopes the collection to an organization and organization unit, which are passed
			' straight to the base class.
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' Passes the name and parent object to the base class; InitializeClass fills in a default
		''' name only when the name is empty.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.new(Name, ParentObject)
		End Sub

		''' <summary>
		''' Deserialization constructor, declared here because constructors are not inherited from
		''' BusinessObjectCollection.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

		#Region "Class Initializers"

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Initialization
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Protected Overrides Sub InitializeClass()
			' Keeps a name that was already given and uses the type name only when the name is
			' empty.
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedSurveyParticipations"
			Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
			Me._ListInterface = GetType(IUserDefinedSurveyParticipations)
			' The concrete list and item types are looked up at runtime from their interfaces, not
			' fixed to these classes.
			Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
			Me._ItemInterface = GetType(IUserDefinedSurveyParticipation)
			Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
		End Sub

		#End Region

		#Region "Public Methods/Properties"

		Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSurveyParticipation Implements IUserDefinedSurveyParticipations.Item
			Get
				' An out-of-range index returns Nothing instead of throwing. For example, with 3
				' items, both -1 and 3 give Nothing, while 0 to 2 return typed records.
				If nIndex >= 0 And nIndex < Me.Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedSurveyParticipation)
				Else
					Return Nothing
				End If
			End Get
		End Property

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Retrieves a filtered collection of Survey Participation items.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ParticipantId As Long) Implements IUserDefinedSurveyParticipations.Fill
			' Clears earlier conditions so that repeated Fill calls do not pile up filters. The
			' numeric keys are added as strings, so SubcustomerId 0 becomes "0".
			Me.Filter.Reset()
			Me.Filter.Add("MasterCustomerId", MasterCustomerId)
			Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
			Me.Filter.Add("ParticipantId", CStr(ParticipantId))
			' Runs the base parameterless Fill, which loads using the filter values set just
			' above.
			Me.Fill()
		End Sub

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Adds an existing Survey Participation to collection.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSurveyParticipation) As Integer Implements IUserDefinedSurveyParticipations.Add
			MyBase.Add(Item)
			' Returns Count - 1, the last position. For example, adding to a 2-item collection
			' returns 2, which AddNew then passes to Item.
			Return (Me.Count - 1)
		End Function

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates a new Survey Participation and adds it to the collection.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Overridable Overloads Function AddNew() As IUserDefinedSurveyParticipation Implements IUserDefinedSurveyParticipations.AddNew
			' CreateNew builds an unattached record, Add appends it and returns its index, and
			' Item reads it back typed as IUserDefinedSurveyParticipation.
			Return Me.Item(Me.Add(Me.CreateNew))
		End Function

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Creates a new Survey Participation.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Overloads Function CreateNew() As IUserDefinedSurveyParticipation Implements IUserDefinedSurveyParticipations.CreateNew
			Dim oItem As IUserDefinedSurveyParticipation = CType(MyBase.BaseCreateNew(), IUserDefinedSurveyParticipation)
			' Stamps each new record with its own creation time, since the schema default for
			' AddedOn is fixed when the schema is built.
			oItem.AddedOn = Date.Now
			Return oItem
		End Function

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Removes an existing Survey Participation from the collection.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSurveyParticipation) Implements IUserDefinedSurveyParticipations.Remove
			MyBase.Remove(Item)
		End Sub

		#End Region

		#Region "Schema"

		''' --------------------------------------------------------------------------------------------
		''' <summary>
		''' Represents the schema object for the collection.
		''' </summary>
		''' --------------------------------------------------------------------------------------------
		Protected Overrides Sub InitializeSchema()

			Dim oSchema As CALNENIX.API.Core.ISchema
			Dim oStringProperty As CALNENIX.API.Core.StringValuePropertyInfo
			Dim oDateProperty As CALNENIX.API.Core.DateValuePropertyInfo
			Dim oIntegerProperty As CALNENIX.API.Core.IntegerValuePropertyInfo
			Dim oLongProperty As CALNENIX.API.Core.LongValuePropertyInfo

			oSchema = New CALNENIX.API.Core.Schema
			' The schema name comes from _ListInterface, which InitializeClass sets, so that
			' method must run before this one.
			oSchema.Name = Me._ListInterface.FullName
			oSchema.ItemCaption = "Survey Participation"
			oSchema.TableName = "USR_SURVEY_PARTICIPATION"
			oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

			#Region "Primary Key Properties (non-hierarchical keys)"

			' KeyPosition 1 to 3 on the next three properties sets the order of the composite key.
			' Each Name string must match the one used by UserDefinedSurveyParticipation's Getter
			' and Setter calls.
			oStringProperty = New CALNENIX.API.Core.StringValuePropertyInfo
			With oStringProperty
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				.MaxLength = 12
			End With
			oSchema.Add(oStringProperty)

			oIntegerProperty = New CALNENIX.API.Core.IntegerValuePropertyInfo
			With oIntegerProperty
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				' Sub-customer values are limited to 0 through 999, and 0 is the default.
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999
			End With
			oSchema.Add(oIntegerProperty)

			oLongProperty = New CALNENIX.API.Core.LongValuePropertyInfo
			With oLongProperty
				.Name = "ParticipantId"
				.ColumnName = "PARTICIPANT_ID"
				.Type = GetType(Long)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Participant Id"
				.Description = "Participant Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				' Marked auto-numbered with a range of 0 to 999999999999, which is larger than an
				' Integer can hold, so a Long property info is used.
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(oLongProperty)

			#End Region

			#Region "Other Properties"

			Dim oProp As CALNENIX.API.Core.CodePropertyInfo
			' A Reference-type code property rather than a plain value. Its two CodeParameters
			' choose the code list with Subsystem "USR" and Type "SURVEY_CODE", and it is
			' optional. Like the other non-key columns here, it uses KeyPosition 0.
			oProp = New CALNENIX.API.Core.CodePropertyInfo
			With oProp
				.Name = "SurveyCode"
				.ColumnName = "SURVEY_CODE"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Reference
				.Caption = "Survey Code"
				.Description = "Survey Code"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "SURVEY_CODE", False))
			End With
			oSchema.Add(oProp)

			oIntegerProperty = New CALNENIX.API.Core.IntegerValuePropertyInfo
			With oIntegerProperty
				.Name = "Year"
				.ColumnName = "YEAR"
				.Type = GetType(Integer)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Year"
				.Description = "Year"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				' Year is optional, has no default set, and accepts -999999999 through 999999999.
				.MinValue = -999999999
				.MaxValue = 999999999
			End With
			oSchema.Add(oIntegerProperty)

			oDateProperty = New CALNENIX.API.Core.DateValuePropertyInfo
			With oDateProperty
				.Name = "ParticipationDate"
				.ColumnName = "PARTICIPATION_DATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Participation Date"
				.Description = "Participation Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
			End With
			oSchema.Add(oDateProperty)

			#End Region

			#Region "Standard DB Properties"

			' The standard audit columns map to ADDOPER, ADDDATE, MODOPER and MODDATE. Added-by
			' and added-on are required, while the modified pair is optional.
			oStringProperty = New CALNENIX.API.Core.StringValuePropertyInfo
			With oStringProperty
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				.MaxLength = 20
			End With
			oSchema.Add(oStringProperty)

			oDateProperty = New CALNENIX.API.Core.DateValuePropertyInfo
			With oDateProperty
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				' Date.Now is read when this schema is built, not when a record is created, so
				' CreateNew sets AddedOn to the time each record is created.
				.DefaultValue = Date.Now
			End With
			oSchema.Add(oDateProperty)

			oStringProperty = New CALNENIX.API.Core.StringValuePropertyInfo
			With oStringProperty
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				.MaxLength = 20
			End With
			oSchema.Add(oStringProperty)

			oDateProperty = New CALNENIX.API.Core.DateValuePropertyInfo
			With oDateProperty
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
			End With
			oSchema.Add(oDateProperty)

			' Required, with a default of 0 and the same 0 to 999999999999 range as ParticipantId.
			oLongProperty = New CALNENIX.API.Core.LongValuePropertyInfo
			With oLongProperty
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Value
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read_Write
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(oLongProperty)

			#End Region

			' The finished schema is registered only after every property has been added to it.
			Me.Schemas.Add(oSchema)

		End Sub

		#End Region

		#Region "Public Methods/Properties"

		''' <summary>
		''' Shared, so it works without an instance. It resolves the concrete item type, looks for a
		''' public static PropertyDescriptors method on it or its base types, and calls that method
		''' with no arguments. When no such method exists, it falls back to
		''' TypeDescriptor.GetProperties for that type.
		''' </summary>
		Public Shared Overloads Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSurveyParticipation))
			Dim m As System.Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
			If m Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function

		#End Region

	End Class

End Namespace
