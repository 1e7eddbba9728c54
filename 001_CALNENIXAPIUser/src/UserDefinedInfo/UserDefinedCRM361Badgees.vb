' Defines the collection for rows of the USR_CRM361_BADGES table, built on the core
' business-object collection. InitializeClass names the collection and maps its list and item
' interfaces to concrete types through App.GetAPITypeForInterface. InitializeSchema then registers
' the table with three key columns and one date column. Fill narrows Filter to one master
' customer, sub customer and badge code before running the base load. Add, AddNew, CreateNew and
' Remove are typed wrappers over the base list, and items are read back through the typed Item
' property as IUserDefinedCRM361Badges.
Option Strict Off
Option Explicit On 

Imports System.Runtime.Serialization

Namespace UserDefinedInfo

	<Serializable()> _
	Public Class UserDefinedCRM361Badgees
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedCRM361Badgees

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

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region " Overrides "


		Protected Overrides Sub InitializeClass()
			' Any name already set is kept, and only an empty name falls back to the class
			' default.
			If Name.Length = 0 Then
				Name = "UserDefinedCRM361Badgees"
			End If

			CALNENIXNamespace = Enumerations.NamespaceEnum.CALNENIX_DBO
			_ListInterface = GetType(IUserDefinedCRM361Badgees)
			' The concrete list and item types are looked up from their interfaces at run time
			' rather than fixed here, and InitializeSchema later reads _ListInterface to name the
			' schema.
			_ListType = App.GetAPITypeForInterface(_ListInterface)

			_ItemInterface = GetType(IUserDefinedCRM361Badges)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)

		End Sub

		Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCRM361Badges Implements IUserDefinedCRM361Badgees.Item
			Get
				' An index out of range, such as -1 or Items.Count, returns Nothing instead of
				' throwing, so callers must check the result for Nothing.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedCRM361Badges)
				Else
					Return Nothing
				End If
			End Get
		End Property
#End Region

#Region " Fill "

		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Decimal, ByVal BadgeCode As String) Implements IUserDefinedCRM361Badgees.Fill
			' Reset runs before the three criteria are added, so each call starts building its
			' filter afresh.
			Filter.Reset()
			Filter.Add("MasterCustomerId", MasterCustomerId)
			' The decimal key is passed as text, so 12D becomes "12". The filter keys are the
			' schema property names, not the column names.
			Filter.Add("SubcustomerId", CStr(SubcustomerId))
			Filter.Add("BadgeCode", BadgeCode)

			' The parameterless base Fill is called only after all three criteria are in place.
			Fill()

		End Sub

#End Region

#Region " Add / Remove "

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCRM361Badges) As Integer Implements IUserDefinedCRM361Badgees.Add

			MyBase.Add(Item)
			' Count - 1 is the new item's position when the base Add appends it last, and AddNew
			' uses this index to read the item back.
			Return Count - 1

		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedCRM361Badges Implements IUserDefinedCRM361Badgees.AddNew

			' CreateNew runs first, then Add, and the typed indexer returns the item at the index
			' that Add gave.
			Return Me(Add(CreateNew))

		End Function

		Public Function CreateNew() As IUserDefinedCRM361Badges Implements IUserDefinedCRM361Badgees.CreateNew
			' The cast fails at run time if the type mapped to the item interface does not
			' implement IUserDefinedCRM361Badges.
			Return CType(BaseCreateNew, IUserDefinedCRM361Badges)

		End Function


		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCRM361Badges) Implements IUserDefinedCRM361Badgees.Remove


			MyBase.Remove(Item)

		End Sub
#End Region


#Region " Schema "

		Protected Overrides Sub InitializeSchema()

			Dim _Schema As Core.ISchema
			Dim _DateValuePropertyInfo As Core.DateValuePropertyInfo
			Dim _StringValuePropertyInfo As Core.StringValuePropertyInfo
			Dim _DecimalValuePropertyInfo As Core.DecimalValuePropertyInfo

			_Schema = New Core.Schema
			' _ListInterface must already be set by InitializeClass, or FullName is read on
			' Nothing.
			_Schema.Name = _ListInterface.FullName

			_Schema.ItemCaption = "USR_CRM361_BADGES"
			_Schema.TableName = "USR_CRM361_BADGES"
			_Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table


			_StringValuePropertyInfo = New Core.StringValuePropertyInfo
			With _StringValuePropertyInfo
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(System.String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"
				.IsValueType = True

				.IsRequired = True
				.Unicode = False
				' KeyPositions 1, 2 and 3 make MasterCustomerId, SubcustomerId and BadgeCode the
				' ordered key. AddedOn has 0 and lies outside the key.
				.KeyPosition = 1
				.AccessModifier = Enumerations.AccessModifiers.Protected
				.MaxLength = 8000
			End With
			_Schema.Add(_StringValuePropertyInfo)


			_DecimalValuePropertyInfo = New Core.DecimalValuePropertyInfo
			With _DecimalValuePropertyInfo
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(System.Decimal)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = Enumerations.AccessModifiers.Protected
				.DefaultValue = 0
				' The bounds of eighteen nines either side limit the key to 18 integer digits.
				.MinValue = -999999999999999999D
				.MaxValue = 999999999999999999D
			End With
			_Schema.Add(_DecimalValuePropertyInfo)

			_StringValuePropertyInfo = New Core.StringValuePropertyInfo
			With _StringValuePropertyInfo
				.Name = "BadgeCode"
				.ColumnName = "BADGE_CODE"
				.Type = GetType(System.String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Badge Code"
				.Description = "Badge Code"
				.IsValueType = True

				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = Enumerations.AccessModifiers.Protected
				.MaxLength = 8000
			End With
			_Schema.Add(_StringValuePropertyInfo)

			_DateValuePropertyInfo = New Core.DateValuePropertyInfo
			With _DateValuePropertyInfo
				' The property is AddedOn while the column is ADDDATE, and the item class reads
				' and writes it by the property name.
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(System.DateTime)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Adddate"
				.Description = "Adddate"
				.IsValueType = True

				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Protected
			End With
			_Schema.Add(_DateValuePropertyInfo)



			Schemas.Add(_Schema)

		End Sub

		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

			' The mapped item type is resolved first. A public static PropertyDescriptors method
			' on it or a base type is preferred, found through FlattenHierarchy; otherwise
			' TypeDescriptor supplies that type's properties.
			Dim _Type As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedCRM361Badges))
			Dim _MethodInfo As System.Reflection.MethodInfo = _Type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static)

			If _MethodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(_Type)
			Else
				Return CType(_MethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If

		End Function

#End Region

	End Class 'UserDefinedCRM361Badgees

End Namespace
