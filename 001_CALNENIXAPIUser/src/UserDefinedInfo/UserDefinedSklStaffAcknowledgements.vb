' Defines the collection of staff acknowledgement records and the schema that maps them to the
' USR_SKL_STAFF_ACK table. InitializeClass names the collection and resolves the list and item
' types from their interfaces; InitializeSchema then uses the list interface set there to name the
' schema and describe each column. Callers load records by setting Filter in Fill, or make new
' ones with CreateNew and AddNew, which stamp AddedOn with the current time. PropertyDescriptors
' returns the item type's properties, preferring that type's own shared PropertyDescriptors
' method.
Option Strict On
Option Explicit On

#Region " Imports "

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Reflection

Imports CALNENIX.API.Core
Imports CALNENIX.Shared
Imports CALNENIX.Enumerations

#End Region

Namespace UserDefinedInfo


	<Serializable()> _
	Public Class UserDefinedSklStaffAcknowledgements
		Inherits BusinessObjectCollection
		Implements IUserDefinedSklStaffAcknowledgements

#Region " Shared Fields "

#End Region

#Region " Public Shared Methods "

#End Region

#Region " Constructors "

		#Region " Public Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId as String, ByVal OrgUnitId as String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		#End Region

		#Region " Friend Constructors "

		#End Region

		#Region " ISerializable "

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

#End Region

		#Region " Initialization "

		''' <summary>
		'''  Initialize just the Common CALNENIX Core Data for the Class
		''' </summary>
		Protected Overrides Sub InitializeClass()
			'' Set the Name Property
			If Me.Name.Length = 0 Then
				' Set only when empty, so a name passed to the (Name, ParentObject) constructor is
				' kept.
				Me.Name = "UserDefinedSklStaffAcknowledgements"
			End If

			'' Add the Class Property Defaults
			Me.CALNENIXNamespace = NamespaceEnum.UserDefinedInfo

			' Set Item Interface Infos...leave Item Class Info as default
			Me._ListInterface = GetType(IUserDefinedSklStaffAcknowledgements)
			' The concrete list and item types are looked up from the interfaces rather than fixed
			' here, so whatever type [Global].App maps to each interface is the one used.
			Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)

			Me._ItemInterface = GetType(IUserDefinedSklStaffAcknowledgement)
			Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)

		End Sub

		#End Region

		#Region " IListCollection Implementation - Add Overloads "

		#End Region

		#Region " IUserDefinedSklStaffAcknowledgements Members "

		Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklStaffAcknowledgement Implements IUserDefinedSklStaffAcknowledgements.Item
			Get
				' Out-of-range indexes, including negatives, return Nothing instead of throwing;
				' with 3 items, index 3 gives Nothing.
				If nIndex >= 0 And nIndex < Me.Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedSklStaffAcknowledgement)
				Else
					Return Nothing
				End If
			End Get
		End Property

		''' <summary>
		''' Loads by composite key: Reset drops any earlier criteria so they do not combine with
		''' these two, and AcknowledgementId is passed as text (42 becomes "42") before the
		''' parameterless Fill runs.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal UserId as String, ByVal AcknowledgementId as Long) Implements IUserDefinedSklStaffAcknowledgements.Fill
			Filter.Reset()
			Filter.Add("UserId", UserId)
			Filter.Add("AcknowledgementId", CStr(AcknowledgementId))
			Fill()
		End Sub

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSklStaffAcknowledgement) As Integer Implements IUserDefinedSklStaffAcknowledgements.Add
			MyBase.Add(Item)
			' Returns Count - 1, the last position; AddNew uses this to read the added item back
			' through Item.
			Return Count - 1
		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedSklStaffAcknowledgement Implements IUserDefinedSklStaffAcknowledgements.AddNew
			' CreateNew builds and stamps the item, Add places it in the collection, and Item
			' returns it from the position Add reports.
			Return Item(Add(CreateNew))
		End Function

		Public Overloads Function CreateNew() As IUserDefinedSklStaffAcknowledgement Implements IUserDefinedSklStaffAcknowledgements.CreateNew
			Dim NewItem As IUserDefinedSklStaffAcknowledgement = CType(MyBase.BaseCreateNew, IUserDefinedSklStaffAcknowledgement)
			' Setting AddedOn here gives each new item its own creation time, replacing the schema
			' default.
			NewItem.AddedOn = DateTime.Now
			Return NewItem
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSklStaffAcknowledgement) Implements IUserDefinedSklStaffAcknowledgements.Remove
			MyBase.Remove(Item)
		End Sub

		#End Region

		#Region " Schema "

		''' <summary>
		''' Needs _ListInterface, which InitializeClass sets; if this ran first, Schema.Name would
		''' read a member of Nothing and throw.
		''' </summary>
		Protected Overrides Sub InitializeSchema()

			' Create the Schema for this Common Try Record Object
			Dim Schema As ISchema = New Core.Schema

			' Required Properties
			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "Skill Staff Ack"
			' Table object type, so reads and writes target the USR_SKL_STAFF_ACK table directly.
			Schema.TableName = "USR_SKL_STAFF_ACK"
			Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			' User Defined Properties
			Dim Prop As LongValuePropertyInfo
			Dim StrProp As StringValuePropertyInfo
			Dim DateProp As DateValuePropertyInfo

			' Adorn the Schema

			StrProp = New StringValuePropertyInfo
			With StrProp
				.Name = "UserId"
				.ColumnName = "USER_ID"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "User Id"
				.Description = "User Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' KeyPosition 1 here and 2 on AcknowledgementId make the pair UserId,
				' AcknowledgementId the key, matching the two criteria Fill filters on; properties
				' with 0 are not key parts.
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.Friend
				.MaxLength = 20
			End With
			Schema.Add(StrProp)

			Prop = New LongValuePropertyInfo
			With Prop
				.Name = "AcknowledgementId"
				.ColumnName = "ACK_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Ack Id"
				.Description = "Ack Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = AccessModifiers.Friend
				' Auto-numbered and limited to 0 through 999999999999, twelve digits, with 0 as
				' the default.
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			Schema.Add(Prop)

			DateProp = New DateValuePropertyInfo
			With DateProp
				.Name = "DateCompleted"
				.ColumnName = "DATE_COMPLETED"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Date Completed"
				.Description = "Date Completed"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Friend
			End With
			Schema.Add(DateProp)

			StrProp = New StringValuePropertyInfo
			With StrProp
				.Name = "AddedBy"
				' AddedBy and the audit columns below map to ADDOPER, ADDDATE, MODOPER and
				' MODDATE; each Name must equal the string the item class passes to Getter and
				' Setter.
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Friend
				.MaxLength = 20
			End With
			Schema.Add(StrProp)

			DateProp = New DateValuePropertyInfo
			With DateProp
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Friend
				' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
				' each record's own creation time.
				.DefaultValue = DateTime.Now
			End With
			Schema.Add(DateProp)

			StrProp = New StringValuePropertyInfo
			With StrProp
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				' ChangedBy and ChangedOn are the only two properties marked not required, so a
				' new record need not set them.
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Friend
				.MaxLength = 20
			End With
			Schema.Add(StrProp)

			DateProp = New DateValuePropertyInfo
			With DateProp
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Friend
			End With
			Schema.Add(DateProp)

			Prop = New LongValuePropertyInfo
			With Prop
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Friend
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			Schema.Add(Prop)


			' The schema is registered only after all eight properties have been added to it.
			Me.Schemas.Add(Schema)

		End Sub

		#End Region

		#Region " PropertyDescriptors "

		''' <summary>
		''' Shared, so the item properties can be read without creating a collection.
		''' </summary>
		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection

			Dim BOCtype As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSklStaffAcknowledgement))
			' FlattenHierarchy lets an inherited public shared PropertyDescriptors on the item
			' type be found; if there is none, TypeDescriptor lists the item type's properties
			' instead.
			Dim _Method As MethodInfo = BOCtype.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
			If _Method Is Nothing Then Return TypeDescriptor.GetProperties(BOCtype)

			' Invoked with no target and no arguments, so the method found must be shared and take
			' no parameters.
			Return CType(_Method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)

		End Function

		#End Region

	End Class

End Namespace
