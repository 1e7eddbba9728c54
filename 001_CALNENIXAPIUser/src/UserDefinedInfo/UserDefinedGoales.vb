' Defines a collection and item pair for goal records kept in the USR_GOALS table, keyed by RepId
' and GoalId. The collection's InitializeClass resolves the concrete list and item types from
' their interfaces through [Global].App.GetAPITypeForInterface. InitializeSchema then registers a
' schema describing each column, its key position, limits and code lookups. Fill loads rows by
' setting the filter before calling the base Fill. Each item property reads and writes through the
' base Getter and Setter using the schema's property name, so those strings and the schema names
' must stay identical.
Option Strict Off
Option Explicit On 

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.Enumerations
Imports CALNENIX.API
Imports CALNENIX.API.Core
Imports System.Collections.ObjectModel

Namespace UserDefinedInfo

	'''<Summary>
	''' Class definition for collection <see cref="UserDefinedGoales"></see>.
	'''</Summary>
  <Serializable> _
	Public Class UserDefinedGoales
		Inherits BusinessObjectCollection
		Implements IUserDefinedGoales

#Region "Constructors"

		'''<Summary>
		''' Creates a new instance of <c>UserDefinedGoales</c> object.
		'''</Summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Passes the organisation and organisation unit identifiers straight to the base
		''' collection.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' Creates a named collection owned by a parent object. A non-empty Name given here
		''' survives InitializeClass, which only fills in a default name.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		''' <summary>
		''' Deserialization constructor for this Serializable type. All state is restored by the
		''' base class.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region "Business Methods"

		''' <summary>
		''' The default name applies only when Name is empty, so a name passed to a constructor is
		''' kept. _ListInterface must be set before the type lookup on the next line, and
		''' InitializeSchema later uses its FullName as the schema name. Resolving _ListType and
		''' _ItemType from the interfaces lets the collection create whatever implementation the
		''' application maps to them.
		''' </summary>
		Protected Overrides Sub InitializeClass()

			If Name.Length = 0 Then Name = "UserDefinedGoales"
			CALNENIXNamespace = Enumerations.NamespaceEnum.User
			_ListInterface = GetType(IUserDefinedGoales)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedGoals)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		''' <summary>
		''' Out-of-range indexes return Nothing instead of throwing. With 3 items, indexes 0 to 2
		''' return items, while -1 or 3 return Nothing.
		''' </summary>
		Public Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedGoals Implements IUserDefinedGoales.Item
			Get
				If nIndex >= 0 And nIndex < Items.Count Then
					Return MyBase.Item(nIndex)
				Else
					Return Nothing
				End If
			End Get
		End Property

		''' <summary>
		''' Reset clears earlier criteria so that repeated Fill calls do not combine filters. The
		''' filter keys match the schema's key properties. GoalId is passed as text, so 42 becomes
		''' "42" before the parameterless Fill runs the load.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal RepId As String, ByVal GoalId As Long) Implements IUserDefinedGoales.Fill
			Filter.Reset()
			Filter.Add("RepId", RepId)
			Filter.Add("GoalId", CStr(GoalId))
			Fill()
		End Sub

		''' <summary>
		''' Returns Count - 1 after the base Add; for example, adding to a 2-item collection returns
		''' 2. AddNew relies on this value being the new item's index.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedGoals) As Integer Implements IUserDefinedGoales.Add
			MyBase.Add(CType(Item, IBusinessObject))
			Return Count - 1
		End Function

		''' <summary>
		''' Builds a new item, appends it, and returns it by reading it back through Item at the
		''' index Add reported.
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedGoals Implements IUserDefinedGoales.AddNew
			Return Item(Add(CreateNew()))
		End Function

		''' <summary>
		''' AddedOn is stamped with the current time here because the schema's DefaultValue for
		''' AddedOn was fixed when the schema was built. Without this line, every new item would
		''' share that older timestamp.
		''' </summary>
		Public Overloads Function CreateNew() As IUserDefinedGoals Implements IUserDefinedGoales.CreateNew
			Dim newItem As IUserDefinedGoals = CType(BaseCreateNew(), IUserDefinedGoals)
			newItem.AddedOn = DateTime.Now
			Return newItem
		End Function

		''' <summary>
		''' Casts to IBusinessObject so the base collection's Remove handles the item.
		''' </summary>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedGoals) Implements IUserDefinedGoales.Remove
			MyBase.Remove(CType(Item, IBusinessObject))
		End Sub
#End Region

#Region "Schema Definition"

		''' <summary>
		''' Builds the single schema for this collection. Assigning it to piList lets each property
		''' info be appended to the schema itself. The Name of each entry is the key that Getter and
		''' Setter use in UserDefinedGoals, and ColumnName is the database column it maps to.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim piList As IPropertyInfoList
			Dim s As StringValuePropertyInfo
			Dim dtvp As DateValuePropertyInfo
			Dim lvp As LongValuePropertyInfo
			Dim cp As CodePropertyInfo
			Dim dvp As DecimalValuePropertyInfo

			' The schema is named after the list interface's full name, which InitializeClass set
			' beforehand.
			Dim schema As ISchema = New Schema
			schema.Name = _ListInterface.FullName
			schema.ItemCaption = "Goals"
			schema.TableName = "USR_GOALS"
			schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			piList = schema

			' RepId is key position 1 and GoalId is key position 2, forming the composite key that
			' Fill filters on. RepId is limited to 20 non-Unicode characters and is required.
			s = New StringValuePropertyInfo
			With s
				.Name = "RepId"
				.ColumnName = "REP_ID"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Rep Id"
				.Description = "Rep Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.ShowInGrid
				.MaxLength = 20
			End With
			piList.Add(s)

			' GoalId is auto-numbered and defaults to 0. Its values are bounded to the range 0
			' through 999999999999.
			lvp = New LongValuePropertyInfo
			With lvp
				.Name = "GoalId"
				.ColumnName = "GOAL_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Goal Id"
				.Description = "Goal Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = AccessModifiers.ShowInGrid
				.IsAutoNumbered = True
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			piList.Add(lvp)

			' Code properties are stored as AppCode values. Their Parameters supply a Subsystem of
			' "USR" and a Type that picks the code list, here "GOAL PERIOD".
			cp = New CodePropertyInfo
			With cp
				.Name = "GoalPeriod"
				.ColumnName = "GOAL_PERIOD"
				.Type = GetType(AppCode)
				.PropertyType = PropertyTypeEnum.CodeProperty
				.Caption = "Goal Period"
				.Description = "Goal Period"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ShowInGrid
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "GOAL PERIOD", False))
			End With
			piList.Add(cp)

			' Year is held as a code from the "GOAL YEAR" list, not as a number, so YearString
			' returns code text.
			cp = New CodePropertyInfo
			With cp
				.Name = "Year"
				.ColumnName = "YEAR"
				.Type = GetType(AppCode)
				.PropertyType = PropertyTypeEnum.CodeProperty
				.Caption = "Year"
				.Description = "Year"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ShowInGrid
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "GOAL YEAR", False))
			End With
			piList.Add(cp)

			' Month uses the "GOAL MONTH" code list. Like the other code properties, it is
			' optional and is not part of the key.
			cp = New CodePropertyInfo
			With cp
				.Name = "Month"
				.ColumnName = "MONTH"
				.Type = GetType(AppCode)
				.PropertyType = PropertyTypeEnum.CodeProperty
				.Caption = "Month"
				.Description = "Month"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ShowInGrid
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "GOAL MONTH", False))
			End With
			piList.Add(cp)

			' Quarter uses the "GOAL QUARTER" code list.
			cp = New CodePropertyInfo
			With cp
				.Name = "Quarter"
				.ColumnName = "QUARTER"
				.Type = GetType(AppCode)
				.PropertyType = PropertyTypeEnum.CodeProperty
				.Caption = "Quarter"
				.Description = "Quarter"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ShowInGrid
				.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				.Parameters.Add(New CodeParameter("Type", "GOAL QUARTER", False))
			End With
			piList.Add(cp)

			' OpportunityCounts is a Decimal shown with the caption "Goal Counts". It defaults to
			' 0 and is bounded symmetrically at plus or minus 9999999999999.99.
			dvp = New DecimalValuePropertyInfo
			With dvp
				.Name = "OpportunityCounts"
				.ColumnName = "OPPORTUNITY_COUNTS"
				.Type = GetType(Decimal)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Goal Counts"
				.Description = "Goal Counts"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ShowInGrid
				.DefaultValue = 0
				.MinValue = -9999999999999.99D
				.MaxValue = 9999999999999.99D
			End With
			piList.Add(dvp)

			' OpportunityAmounts has the same Decimal range and default as OpportunityCounts,
			' captioned "Goal Amounts".
			dvp = New DecimalValuePropertyInfo
			With dvp
				.Name = "OpportunityAmounts"
				.ColumnName = "OPPORTUNITY_AMOUNTS"
				.Type = GetType(Decimal)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Goal Amounts"
				.Description = "Goal Amounts"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ShowInGrid
				.DefaultValue = 0
				.MinValue = -9999999999999.99D
				.MaxValue = 9999999999999.99D
			End With
			piList.Add(dvp)

			' AddedBy is required, but nothing in this collection sets it. Callers must supply it
			' before saving.
			s = New StringValuePropertyInfo
			With s
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ShowInGrid
				.MaxLength = 20
			End With
			piList.Add(s)

			' DateTime.Now is evaluated once, when this schema is built, which is why CreateNew
			' sets AddedOn itself.
			dtvp = New DateValuePropertyInfo
			With dtvp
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
				.AccessModifier = AccessModifiers.ShowInGrid
				.DefaultValue = DateTime.Now
			End With
			piList.Add(dtvp)

			' ChangedBy and ChangedOn are optional and have no defaults.
			s = New StringValuePropertyInfo
			With s
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ShowInGrid
				.MaxLength = 20
			End With
			piList.Add(s)

			dtvp = New DateValuePropertyInfo
			With dtvp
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
				.AccessModifier = AccessModifiers.ShowInGrid
			End With
			piList.Add(dtvp)

			' ConcurrencyId is required and defaults to 0, within the same 0 to 999999999999 range
			' as GoalId.
			lvp = New LongValuePropertyInfo
			With lvp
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
				.AccessModifier = AccessModifiers.ShowInGrid
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			piList.Add(lvp)

			' Registering the schema in Schemas is the final step. The property infos above have
			' no effect until it is added.
			Schemas.Add(schema)
		End Sub

		''' <summary>
		''' Finds the concrete item type, then looks for a public static PropertyDescriptors method
		''' on it. FlattenHierarchy lets the search include methods inherited from base classes. If
		''' such a method exists, it is invoked with no instance and no arguments; otherwise
		''' TypeDescriptor's reflected properties of the type are returned.
		''' </summary>
		Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim mi As Reflection.MethodInfo
			Dim t As Type

			t = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedGoals))
			mi = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
			If mi Is Nothing Then
				Return TypeDescriptor.GetProperties(t)
			Else
				Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function

#End Region

	End Class


	'''<Summary>
	''' Class definition for business object <see cref="UserDefinedGoals"></see>.
	'''</Summary>
  <Serializable> _
	Public Class UserDefinedGoals
		Inherits BusinessObject
		Implements IUserDefinedGoals

#Region "Constructors"

		'''<Summary>
		''' Creates a new instance of <c>UserDefinedGoals</c> object.
		'''</Summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Creates an item belonging to a collection without a backing DataRow.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		''' <summary>
		''' Wraps an existing DataRow loaded for the given collection.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		''' <summary>
		''' Creates an item directly from a schema rather than from a collection.
		''' </summary>
		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		''' <summary>
		''' Deserialization constructor; the base class restores all field values.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region "Business Methods"

		''' <summary>
		''' Every property below passes its schema Name to Getter or Setter and casts the result.
		''' Renaming a schema entry without changing the matching string here breaks that property.
		''' </summary>
		Public Overridable Property RepId() As String Implements IUserDefinedGoals.RepId
			Get
				Return CType(Getter("RepId"), String)
			End Get
			Set(ByVal Value As String)
				Setter("RepId", Value)
			End Set
		End Property

		Public Overridable Property GoalId() As Long Implements IUserDefinedGoals.GoalId
			Get
				Return CType(Getter("GoalId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("GoalId", Value)
			End Set
		End Property

		Public Overridable Property GoalPeriod() As ICode Implements IUserDefinedGoals.GoalPeriod
			Get
				Return CType(Getter("GoalPeriod"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Setter("GoalPeriod", Value)
			End Set
		End Property

		''' <summary>
		''' The getter returns an empty string when no period code is set, and otherwise the code's
		''' Code text. The setter looks Value up in the List of the current GoalPeriod and converts
		''' the match with ToCodeObject, so it needs GoalPeriod to already hold a code object.
		''' </summary>
		Public Overridable Property GoalPeriodString() As String Implements IUserDefinedGoals.GoalPeriodString
			Get
				Dim p As ICode
				p = CType(Getter("GoalPeriod"), ICode)
				If p Is Nothing Then
					Return String.Empty
				Else
					Return p.Code
				End If
			End Get
			Set(ByVal Value As String)
				GoalPeriod = CType(GoalPeriod.List(Value), AppCode).ToCodeObject
			End Set
		End Property

		Public Overridable Property Year() As ICode Implements IUserDefinedGoals.Year
			Get
				Return CType(Getter("Year"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Setter("Year", Value)
			End Set
		End Property

		''' <summary>
		''' Same pattern as GoalPeriodString, applied to the Year code. Setting it also needs Year
		''' to hold a code object already.
		''' </summary>
		Public Overridable Property YearString() As String Implements IUserDefinedGoals.YearString
			Get
				Dim p As ICode
				p = CType(Getter("Year"), ICode)
				If p Is Nothing Then
					Return String.Empty
				Else
					Return p.Code
				End If
			End Get
			Set(ByVal Value As String)
				Year = CType(Year.List(Value), AppCode).ToCodeObject
			End Set
		End Property

		Public Overridable Property Month() As ICode Implements IUserDefinedGoals.Month
			Get
				Return CType(Getter("Month"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Setter("Month", Value)
			End Set
		End Property

		''' <summary>
		''' Same pattern as GoalPeriodString, applied to the Month code.
		''' </summary>
		Public Overridable Property MonthString() As String Implements IUserDefinedGoals.MonthString
			Get
				Dim p As ICode
				p = CType(Getter("Month"), ICode)
				If p Is Nothing Then
					Return String.Empty
				Else
					Return p.Code
				End If
			End Get
			Set(ByVal Value As String)
				Month = CType(Month.List(Value), AppCode).ToCodeObject
			End Set
		End Property

		Public Overridable Property Quarter() As ICode Implements IUserDefinedGoals.Quarter
			Get
				Return CType(Getter("Quarter"), ICode)
			End Get
			Set(ByVal Value As ICode)
				Setter("Quarter", Value)
			End Set
		End Property

		''' <summary>
		''' Same pattern as GoalPeriodString, applied to the Quarter code.
		''' </summary>
		Public Overridable Property QuarterString() As String Implements IUserDefinedGoals.QuarterString
			Get
				Dim p As ICode
				p = CType(Getter("Quarter"), ICode)
				If p Is Nothing Then
					Return String.Empty
				Else
					Return p.Code
				End If
			End Get
			Set(ByVal Value As String)
				Quarter = CType(Quarter.List(Value), AppCode).ToCodeObject
			End Set
		End Property

		''' <summary>
		''' Getter values are cast to Decimal, matching the DecimalValuePropertyInfo declared for
		''' this column.
		''' </summary>
		Public Overridable Property OpportunityCounts() As Decimal Implements IUserDefinedGoals.OpportunityCounts
			Get
				Return CType(Getter("OpportunityCounts"), Decimal)
			End Get
			Set(ByVal Value As Decimal)
				Setter("OpportunityCounts", Value)
			End Set
		End Property

		Public Overridable Property OpportunityAmounts() As Decimal Implements IUserDefinedGoals.OpportunityAmounts
			Get
				Return CType(Getter("OpportunityAmounts"), Decimal)
			End Get
			Set(ByVal Value As Decimal)
				Setter("OpportunityAmounts", Value)
			End Set
		End Property

		Public Overridable Property AddedBy() As String Implements IUserDefinedGoals.AddedBy
			Get
				Return CType(Getter("AddedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("AddedBy", Value)
			End Set
		End Property

		''' <summary>
		''' New items receive this value from CreateNew; the cast requires Getter to return a value
		''' convertible to Date.
		''' </summary>
		Public Overridable Property AddedOn() As Date Implements IUserDefinedGoals.AddedOn
			Get
				Return CType(Getter("AddedOn"), Date)
			End Get
			Set(ByVal Value As Date)
				Setter("AddedOn", Value)
			End Set
		End Property

		Public Overridable Property ChangedBy() As String Implements IUserDefinedGoals.ChangedBy
			Get
				Return CType(Getter("ChangedBy"), String)
			End Get
			Set(ByVal Value As String)
				Setter("ChangedBy", Value)
			End Set
		End Property

		''' <summary>
		''' ChangedOn has no schema default and no assignment in this code, so its value comes only
		''' from loaded rows or callers.
		''' </summary>
		Public Overridable Property ChangedOn() As Date Implements IUserDefinedGoals.ChangedOn
			Get
				Return CType(Getter("ChangedOn"), Date)
			End Get
			Set(ByVal Value As Date)
				Setter("ChangedOn", Value)
			End Set
		End Property

		''' <summary>
		''' Holds the CONCURRENCY_ID column value, which is required in the schema and defaults to
		''' 0.
		''' </summary>
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedGoals.ConcurrencyId
			Get
				Return CType(Getter("ConcurrencyId"), Long)
			End Get
			Set(ByVal Value As Long)
				Setter("ConcurrencyId", Value)
			End Set
		End Property
#End Region

	End Class

End Namespace
