' Holds a list of survey description records and defines how they map to the USR_SURVEY_DESCR
' table. InitializeClass names the list and resolves the concrete list and item types from their
' interfaces. InitializeSchema builds the column map, with SurveyCode and YearBegin as the two key
' columns. Fill loads the list by exactly that key through the base Filter. AddNew chains
' CreateNew, Add and the bounds-checked indexer to hand back the newly placed item, and
' PropertyDescriptors supplies binding metadata for the item type that is resolved at run time.
Imports System
Imports System.Runtime.Serialization
Imports CALNENIX
Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations


Namespace UserDefinedInfo

	' ----------------------------------------------------------------------------------
	' Type: UserDefinedSurveyDescriptions : BusinessObjectCollection
	' ----------------------------------------------------------------------------------
	<Serializable()> _
	Public Class UserDefinedSurveyDescriptions
		Inherits BusinessObjectCollection
		Implements IUserDefinedSurveyDescriptions

		Public Sub New()
			MyBase.New()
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
		''' Initializes the class. Class initialization includes all initialization NOT related to the schema.
		''' </summary>
		''' <remarks></remarks>
		Protected Overrides Sub InitializeClass()
			' Keeps a name given through the (Name, ParentObject) constructor and falls back to
			' the class name only when the name is empty.
			If Name.Length = 0 Then Name = "UserDefinedSurveyDescriptions"
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo

			_ListInterface = GetType(IUserDefinedSurveyDescriptions)
			' The concrete types come from App's mapping for each interface rather than from this
			' class, so the types actually created follow whatever App maps to
			' IUserDefinedSurveyDescriptions and IUserDefinedSurveyDescription.
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSurveyDescription)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub
#Region "Enumerator"


		Default Public Overloads ReadOnly Property Item(ByVal nIndex As Int32) As IUserDefinedSurveyDescription Implements IUserDefinedSurveyDescriptions.Item
			Get
				' Out-of-range indexes return Nothing instead of throwing: with 3 items, index 3
				' or -1 gives Nothing and index 2 gives the last item.
				If (nIndex >= 0 And nIndex < Items.Count) Then Return CType(MyBase.Item(nIndex), IUserDefinedSurveyDescription)
				Return Nothing
			End Get
		End Property

#End Region
#Region "Filter Methods (abstract in base)"

		Public Overridable Overloads Sub Fill(SurveyCode As String, YearBegin As Integer) Implements IUserDefinedSurveyDescriptions.Fill
			' Clears earlier criteria first, so a second Fill call does not combine its filter
			' with the previous one.
			Filter.Reset()
			Filter.Add("SurveyCode", SurveyCode)
			' The year is passed as text because Filter.Add takes strings here, so 2020 becomes
			' "2020".
			Filter.Add("YearBegin", CStr(YearBegin))
			' The parameterless base Fill performs the load using the filter just built.
			Fill()
		End Sub
#End Region

#Region "ICollectionListBase Implementation"

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedSurveyDescription) As Int32 Implements IUserDefinedSurveyDescriptions.Add
			MyBase.Add(CType(Item, IBusinessObject))
			' Returns Count - 1 after the base Add, the position of the last item; adding to a
			' list of 2 returns 2.
			Return Count - 1
		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedSurveyDescription Implements IUserDefinedSurveyDescriptions.AddNew
			' CreateNew builds the item, Add places it and returns its index, and the indexer
			' reads it back, so the caller gets the item as it sits in the list.
			Return Me.Item(Add(CreateNew()))
		End Function

		Public Overloads Function CreateNew() As IUserDefinedSurveyDescription  Implements IUserDefinedSurveyDescriptions.CreateNew 
			' The new item is not placed in the list here; AddNew is the call that both creates
			' and adds.
			Dim oItem As IUserDefinedSurveyDescription = CType(BaseCreateNew(), IUserDefinedSurveyDescription)
			oItem.AddedOn = Date.Now
			Return oItem
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedSurveyDescription) Implements IUserDefinedSurveyDescriptions.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub

#End Region

#Region " IMetadata "
		Protected Overrides Sub InitializeSchema()
			Dim oSchema As ISchema = New Schema
			With oSchema
				' The schema is named after the list interface's full name rather than the
				' concrete type resolved in InitializeClass, which therefore must run first so
				' that _ListInterface is set.
				.Name = _ListInterface.FullName
				.ItemCaption = "Survey Description"
				.TableName = "USR_SURVEY_DESCR"
				.DatabaseObjectType = DatabaseObjectTypeEnum.Table
				Dim oProp As CodePropertyInfo
				oProp = New CodePropertyInfo
				With oProp
					.Name = "SurveyCode"
					.ColumnName = "SURVEY_CODE"
					.Type = GetType(AppCode)
					.PropertyType = PropertyTypeEnum.CODE
					.Caption = "Survey Code"
					.Description = "Survey Code"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					' SurveyCode is the first key column, and YearBegin at position 2 is the
					' second; every other column uses 0 and is not part of the key.
					.KeyPosition = 1
					.AccessModifier = AccessModifiers.Private
					' These parameters select which code list the code values come from: the USR
					' subsystem and the SURVEY_CODE type.
					.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
					.Parameters.Add(New CodeParameter("Type", "SURVEY_CODE", False))
				End With
				.Add(oProp)

				Dim oIntegerProp As IntegerValuePropertyInfo
				oIntegerProp = New IntegerValuePropertyInfo
				With oIntegerProp
					.Name = "YearBegin"
					.ColumnName = "YEAR_BEGIN"
					.Type = GetType(Int32)
					.PropertyType = PropertyTypeEnum.Value
					.Caption = "Year Begin"
					.Description = "Year Begin"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 2
					.AccessModifier = AccessModifiers.Private
					' The integer columns accept any value from -999999999 to 999999999, so the
					' schema itself does not restrict them to plausible years.
					.MinValue = -999999999
					.MaxValue = 999999999
				End With
				.Add(oIntegerProp)

				Dim oYearEnd As IntegerValuePropertyInfo
				oYearEnd = New IntegerValuePropertyInfo
				With oYearEnd
					.Name = "YearEnd"
					.ColumnName = "YEAR_END"
					.Type = GetType(Int32)
					.PropertyType = PropertyTypeEnum.Value
					.Caption = "Year End"
					.Description = "Year End"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = AccessModifiers.Private
					.MinValue = -999999999
					.MaxValue = 999999999
				End With
				.Add(oYearEnd)

				Dim oStringProp As StringValuePropertyInfo
				oStringProp = New StringValuePropertyInfo
				With oStringProp
					.Name = "DescriptionText"
					.ColumnName = "DESCR_TEXT"
					.Type = GetType(String)
					.PropertyType = PropertyTypeEnum.Value
					.Caption = "Descr Text"
					.Description = "Descr Text"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = AccessModifiers.Private
				End With
				.Add(oStringProp)
				Dim oAuditAddedBy As StringValuePropertyInfo
				oAuditAddedBy = New StringValuePropertyInfo
				With oAuditAddedBy
					.Name = "AddedBy"
					.ColumnName = "ADDOPER"
					.Type = GetType(String)
					.PropertyType = PropertyTypeEnum.Value
					.Caption = "Added By"
					.Description = "Added By"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = AccessModifiers.Private
					' Both audit user columns, ADDOPER and MODOPER, are capped at 20 characters.
					.MaxLength = 20
				End With
				.Add(oAuditAddedBy)

				Dim oAuditAddedOn As DateValuePropertyInfo
				oAuditAddedOn = New DateValuePropertyInfo
				With oAuditAddedOn
					.Name = "AddedOn"
					.ColumnName = "ADDDATE"
					.Type = GetType(DateTime)
					.PropertyType = PropertyTypeEnum.Value
					.Caption = "Added On"
					.Description = "Added On"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = AccessModifiers.Private
					' Date.Now is read once when this schema is built, so CreateNew sets AddedOn to
					' the time each row is added.
					.DefaultValue = Date.Now
				End With
				.Add(oAuditAddedOn)
				Dim oAuditChangedBy As StringValuePropertyInfo
				oAuditChangedBy = New StringValuePropertyInfo
				With oAuditChangedBy
					.Name = "ChangedBy"
					.ColumnName = "MODOPER"
					.Type = GetType(String)
					.PropertyType = PropertyTypeEnum.Value
					.Caption = "Modified By"
					.Description = "Modified By"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = AccessModifiers.Private
					.MaxLength = 20
				End With
				.Add(oAuditChangedBy)

				Dim oAuditChangedOn As DateValuePropertyInfo
				oAuditChangedOn = New DateValuePropertyInfo
				With oAuditChangedOn
					.Name = "ChangedOn"
					.ColumnName = "MODDATE"
					.Type = GetType(DateTime)
					.PropertyType = PropertyTypeEnum.Value
					.Caption = "Modified On"
					.Description = "Modified On"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = AccessModifiers.Private
				End With
				.Add(oAuditChangedOn)

				Dim oConcurrencyId As LongValuePropertyInfo
				oConcurrencyId = New LongValuePropertyInfo
				With oConcurrencyId
					.Name = "ConcurrencyId"
					.ColumnName = "CONCURRENCY_ID"
					.Type = GetType(Int64)
					.PropertyType = PropertyTypeEnum.Value
					.Caption = "Concurrency Id"
					.Description = "Concurrency Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = AccessModifiers.Private
					' A new record starts at 0, the lowest value allowed, and the upper bound is
					' 999999999999.
					.DefaultValue = 0
					.MinValue = 0L
					.MaxValue = 999999999999
				End With
				.Add(oConcurrencyId)

			End With
			' Only after this call is the built schema registered; until then the list has no
			' column map.
			Schemas.Add(oSchema)

		End Sub
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim tp As Type = App.GetAPITypeForInterface(GetType(IUserDefinedSurveyDescription))
			' Looks for a public static PropertyDescriptors method on the resolved item type, and
			' FlattenHierarchy also finds one declared on a base class.
			Dim mi As System.Reflection.MethodInfo = tp.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static _
						 Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
			' When the item type has no such method, the standard TypeDescriptor reflection over
			' its properties is used instead.
			If mi Is Nothing Then Return System.ComponentModel.TypeDescriptor.GetProperties(tp)
			Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End Function
#End Region

	End Class
End Namespace
