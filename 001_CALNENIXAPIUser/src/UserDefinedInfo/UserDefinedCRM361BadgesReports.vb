' Defines the collection for USR_CRM361_BADGES_REPORT rows, following the same pattern as the
' badges collection but without a Fill overload of its own. InitializeClass maps the list and item
' interfaces to concrete types. InitializeSchema then registers three optional columns, none of
' them a key. Add, AddNew, CreateNew and Remove wrap the base list with
' IUserDefinedCRM361BadgesReport typing. Any loading goes through the base collection's members,
' since no Fill overload is declared here.
Option Strict Off
Option Explicit On 

Imports System.Runtime.Serialization

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedCRM361BadgesReports
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedCRM361BadgesReports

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
			' An empty name is replaced by the class default, and a name already set is kept.
			If Name.Length = 0 Then
				Name = "UserDefinedCRM361BadgesReports"
			End If

			CALNENIXNamespace = Enumerations.NamespaceEnum.CALNENIX_DBO
			_ListInterface = GetType(IUserDefinedCRM361BadgesReports)
			' Concrete types come from the interfaces through App.GetAPITypeForInterface, and
			' InitializeSchema later reads _ListInterface to name the schema.
			_ListType = App.GetAPITypeForInterface(_ListInterface)

			_ItemInterface = GetType(IUserDefinedCRM361BadgesReport)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)

		End Sub

		Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCRM361BadgesReport Implements IUserDefinedCRM361BadgesReports.Item
			Get
				' An index below 0 or at or past Items.Count, such as 3 in a three-item list,
				' returns Nothing.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedCRM361BadgesReport)
				Else
					Return Nothing
				End If
			End Get
		End Property
#End Region

#Region " Add / Remove "

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCRM361BadgesReport) As Integer Implements IUserDefinedCRM361BadgesReports.Add

			MyBase.Add(Item)
			' Count - 1 is the new item's index when the base Add appends it last, and AddNew
			' reads the item back at this index.
			Return Count - 1

		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedCRM361BadgesReport Implements IUserDefinedCRM361BadgesReports.AddNew

			' CreateNew runs first, then Add, and the typed indexer returns the same object from
			' the list.
			Return Me(Add(CreateNew))

		End Function

		Public Function CreateNew() As IUserDefinedCRM361BadgesReport Implements IUserDefinedCRM361BadgesReports.CreateNew
			' The cast throws if the type mapped to the item interface does not implement
			' IUserDefinedCRM361BadgesReport.
			Return CType(BaseCreateNew, IUserDefinedCRM361BadgesReport)

		End Function


		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCRM361BadgesReport) Implements IUserDefinedCRM361BadgesReports.Remove


			MyBase.Remove(Item)

		End Sub
#End Region

#Region " Schema "

		Protected Overrides Sub InitializeSchema()

			Dim _Schema As Core.ISchema
			Dim _StringValuePropertyInfo As Core.StringValuePropertyInfo
			Dim _DecimalValuePropertyInfo As Core.DecimalValuePropertyInfo

			_Schema = New Core.Schema
			' InitializeClass must have set _ListInterface beforehand, or FullName is read on
			' Nothing.
			_Schema.Name = _ListInterface.FullName

			_Schema.ItemCaption = "USR_CRM361_BADGES_REPORT"
			_Schema.TableName = "USR_CRM361_BADGES_REPORT"
			_Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table

			_StringValuePropertyInfo = New Core.StringValuePropertyInfo
			With _StringValuePropertyInfo
				.Name = "BadgeCode"
				.ColumnName = "BADGE_CODE"
				.Type = GetType(System.String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Badge Code"
				.Description = "Badge Code"
				.IsValueType = True

				.IsRequired = False
				.Unicode = False
				' Every column has KeyPosition 0, so the report table has no key columns, and
				' IsRequired False lets each value be empty.
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Protected
				.MaxLength = 8000
			End With
			_Schema.Add(_StringValuePropertyInfo)

			_StringValuePropertyInfo = New Core.StringValuePropertyInfo
			With _StringValuePropertyInfo
				.Name = "NewOld"
				.ColumnName = "NEW_OLD"
				.Type = GetType(System.String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "New Old"
				.Description = "New Old"
				.IsValueType = True

				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Protected
				.MaxLength = 8000
			End With
			_Schema.Add(_StringValuePropertyInfo)

			_DecimalValuePropertyInfo = New Core.DecimalValuePropertyInfo
			With _DecimalValuePropertyInfo
				.Name = "BadgeCount"
				.ColumnName = "BADGE_COUNT"
				.Type = GetType(System.Decimal)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Badge Count"
				.Description = "Badge Count"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.Protected
				.DefaultValue = 0
				' With bounds of eighteen nines, counts up to 999999999999999999 of either sign
				' are allowed.
				.MinValue = -999999999999999999D
				.MaxValue = 999999999999999999D
			End With
			_Schema.Add(_DecimalValuePropertyInfo)


			Schemas.Add(_Schema)

		End Sub

		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

			' Looks for a public static PropertyDescriptors method on the mapped item type,
			' including inherited ones through FlattenHierarchy. Without one, it returns
			' TypeDescriptor.GetProperties for that type.
			Dim _Type As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedCRM361BadgesReport))
			Dim _MethodInfo As System.Reflection.MethodInfo = _Type.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static)

			If _MethodInfo Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(_Type)
			Else
				Return CType(_MethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If

		End Function

#End Region

	End Class 'UserDefinedCRM361BadgesReports

End Namespace
