' Holds a serializable, typed collection of member history records stored in the
' USR_MBR_MEMBER_HISTORY table, keyed on office, reporting year and reporting month.
' InitializeClass sets the collection's name and namespace, then resolves the concrete list and
' item types from their interfaces through App.GetAPITypeForInterface. InitializeSchema builds the
' column metadata from _ListInterface, so it relies on InitializeClass having set that field
' first. Fill narrows the inherited Filter to the three key values before loading. AddNew chains
' CreateNew, Add and Item, so a new record is stamped with AddedOn, appended, and returned by its
' index.
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.Shared

Namespace UserDefinedInfo
''' <summary>
''' Marked Serializable; the constructor that takes SerializationInfo and StreamingContext passes
''' them to the base type to restore the collection.
''' </summary>
<Serializable()> _
Public Class UserDefinedMembershipMemberHistories
  Inherits BusinessObjectCollection
	Implements IUserDefinedMembershipMemberHistories

#Region " Schema Initialization "

  ''' <summary>
  ''' Sets the metadata the base collection needs to create and cast items. The item type is looked
  ''' up from IUserDefinedMembershipMemberHistory, so App decides which concrete class BaseCreateNew
  ''' produces.
  ''' </summary>
  Protected Overrides Sub InitializeClass
    ' A Name that is already set is kept, and only an empty one is replaced with the default
    ' collection name.
    If (Name.Length = 0) Then
      Name = "UserDefinedMembershipMemberHistories"
    End If
    CALNENIXNamespace = NamespaceEnum.CRM
    _ListInterface = GetType(IUserDefinedMembershipMemberHistories)
    ' The list type is resolved from the interface rather than hard-coded, so the concrete type
    ' comes from whatever App maps to it.
    _ListType = App.GetAPITypeForInterface(_ListInterface)

    _ItemInterface = GetType(IUserDefinedMembershipMemberHistory)
    _ItemType = App.GetAPITypeForInterface(_ItemInterface)

  End Sub

#End Region

#Region " Constructors "
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Passes the organization and organization unit identifiers to the base collection unchanged.
  ''' </summary>
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  ''' <summary>
  ''' Passes a name and parent business object to the base. A non-empty name here survives the
  ''' default-name check in InitializeClass.
  ''' </summary>
  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region " IUserDefinedMembershipMemberHistories Implementation "

  ''' <summary>
  ''' Returns Nothing instead of throwing for an index out of range. With three items, indexes 0 to
  ''' 2 return records, and -1 or 3 return Nothing.
  ''' </summary>
  Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMembershipMemberHistory Implements IUserDefinedMembershipMemberHistories.Item
    Get
      If nIndex >= 0 And nIndex < Items.Count Then
        Return CType(MyBase.Item(nIndex), IUserDefinedMembershipMemberHistory)
      Else
        Return Nothing
      End If
    End Get
  End Property

  ''' <summary>
  ''' Resets the filter first so criteria from an earlier call are not combined with the new ones.
  ''' The three values match the key properties at positions 1 to 3 in the schema.
  ''' </summary>
  Public Overloads Sub Fill(ByVal Office As String, ByVal YearReporting As Decimal, ByVal MonthReporting As String) Implements IUserDefinedMembershipMemberHistories.Fill
    Filter.Reset()
    Filter.Add("Office", Office)
    ' The filter takes strings, so the decimal year is converted; a year of 2023D is added as
    ' "2023".
    Filter.Add("YearReporting", CType(YearReporting, String))
    Filter.Add("MonthReporting", MonthReporting)
    Fill()
  End Sub

  ''' <summary>
  ''' Returns Count - 1, the index of the last item, on the basis that MyBase.Add appends. For an
  ''' empty collection, the first Add returns 0.
  ''' </summary>
  Public Shadows Function Add(ByVal Item As IUserDefinedMembershipMemberHistory) As Integer Implements IUserDefinedMembershipMemberHistories.Add
    MyBase.Add(Item)
    Return Count - 1
  End Function

  ''' <summary>
  ''' CreateNew builds the item, Add appends it and returns its index, and Item reads it back at
  ''' that index, so the caller gets the instance now held in the collection.
  ''' </summary>
  Public Shadows Function AddNew() As IUserDefinedMembershipMemberHistory Implements IUserDefinedMembershipMemberHistories.AddNew
    Return Item(Add(CreateNew))
  End Function

	''' <summary>
	''' Creates an item without adding it to the collection. The caller must call Add, or use
	''' AddNew, to include it.
	''' </summary>
	Public Shadows Function CreateNew() As IUserDefinedMembershipMemberHistory Implements IUserDefinedMembershipMemberHistories.CreateNew
		Dim newItem As IUserDefinedMembershipMemberHistory = CType(MyBase.BaseCreateNew(), IUserDefinedMembershipMemberHistory)
		' Stamps each new item with the local time at creation. The schema default for AddedOn is
		' a single time fixed when the schema was built.
		newItem.AddedOn = DateTime.Now
		Return newItem
	End Function

  ''' <summary>
  ''' Delegates to the base removal with the typed item.
  ''' </summary>
  Public Shadows Sub Remove(ByVal Item As IUserDefinedMembershipMemberHistory) Implements IUserDefinedMembershipMemberHistories.Remove
    MyBase.Remove(Item)
  End Sub

  
#End Region

#Region " Schema "

''' <summary>
''' Builds a single schema whose name is the list interface's full name and whose 17 properties map
''' item members to table columns, then registers it. Each property sets name, column, type,
''' caption, whether it is required, key position and bounds.
''' </summary>
Protected Overrides Sub InitializeSchema()
Dim objSch As ISchema = New Schema
    objSch.Name = _ListInterface.FullName
        objSch.ItemCaption = "Member History"
    objSch.TableName = "USR_MBR_MEMBER_HISTORY"
    objSch.DatabaseObjectType = DatabaseObjectTypeEnum.TABLE
  With objSch.Properties
		Dim newProp1 As New CodePropertyInfo
		With newProp1
			.Name = "Office"
			.ColumnName = "OFFICE"
			.Type = GetType(AppCode)
			.PropertyType = PropertyTypeEnum.CODE
			.Caption = "Office"
			.Description = "Office"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' KeyPosition 1, 2 and 3 (Office, YearReporting, MonthReporting) form the composite
			' key, and 0 marks a non-key column.
			.KeyPosition = 1
			' Every property in this schema uses AccessModifiers.Read.
			.AccessModifier = AccessModifiers.Read
	    ' Office values are codes of type OBNORA_STAFF_OFFICE in the USR subsystem.
	    .Parameters.Add(New CodeParameter("Subsystem","USR", False))
	    .Parameters.Add(New CodeParameter("Type","OBNORA_STAFF_OFFICE", False))
		End With
		.Add(newProp1)

		Dim newProp2 As New DecimalValuePropertyInfo
		With newProp2
			.Name = "YearReporting"
			.ColumnName = "YEAR_REPORTING"
			.Type = GetType(System.Decimal)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Year Reporting"
			.Description = "Year Reporting"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 2
			.AccessModifier = AccessModifiers.Read
			.DefaultValue = 0
			' The year is bounded to at most 18 digits either way, with a default of 0.
			.MinValue = CType(-999999999999999999, System.Decimal)
			.MaxValue = CType(999999999999999999, System.Decimal)
		End With
		.Add(newProp2)

		Dim newProp3 As New CodePropertyInfo
		With newProp3
			.Name = "MonthReporting"
			.ColumnName = "MONTH_REPORTING"
			.Type = GetType(AppCode)
			.PropertyType = PropertyTypeEnum.CODE
			.Caption = "Month Reporting"
			.Description = "Month Reporting"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 3
			.AccessModifier = AccessModifiers.Read
	    .Parameters.Add(New CodeParameter("Subsystem","USR", False))
	    ' Month values are codes of type Month in the USR subsystem.
	    .Parameters.Add(New CodeParameter("Type","Month", False))
		End With
		.Add(newProp3)

		Dim newProp4 As New IntegerValuePropertyInfo
		With newProp4
			.Name = "NewMonthlyCnt"
			.ColumnName = "NEW_MONTHLY_CNT"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "New Monthly Count"
			.Description = "New Monthly Count"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			' Every count column is an Int32 limited to nine digits, from -999999999 to 999999999,
			' and is optional.
			.MinValue = -999999999
			.MaxValue = 999999999
		End With
		.Add(newProp4)

		Dim newProp5 As New IntegerValuePropertyInfo
		With newProp5
			.Name = "NewMonthlyTargetCnt"
			.ColumnName = "NEW_MONTHLY_TARGET_CNT"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "New Monthly Target Count"
			.Description = "New Monthly Target Count"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.MinValue = -999999999
			.MaxValue = 999999999
		End With
		.Add(newProp5)

		Dim newProp6 As New IntegerValuePropertyInfo
		With newProp6
			.Name = "CancelledMonthlyCnt"
			.ColumnName = "CANCELLED_MONTHLY_CNT"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Cancelled Monthly Count"
			.Description = "Cancelled Monthly Count"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.MinValue = -999999999
			.MaxValue = 999999999
		End With
		.Add(newProp6)

		Dim newProp7 As New IntegerValuePropertyInfo
		With newProp7
			.Name = "CancelledMonthlyTargetCnt"
			.ColumnName = "CANCELLED_MONTHLY_TARGET_CNT"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Cancelled Monthly Target Count"
			.Description = "Cancelled Monthly Target Count"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.MinValue = -999999999
			.MaxValue = 999999999
		End With
		.Add(newProp7)

		Dim newProp8 As New IntegerValuePropertyInfo
		With newProp8
			.Name = "MembershipActualAggregate"
			.ColumnName = "MBR_ACTUAL_AGGREGATE"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Membership Actual Aggregate"
			.Description = "Membership Actual Aggregate"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.MinValue = -999999999
			.MaxValue = 999999999
		End With
		.Add(newProp8)

		Dim newProp9 As New IntegerValuePropertyInfo
		With newProp9
			.Name = "MembershipTargetAggregate"
			.ColumnName = "MBR_TARGET_AGGREGATE"
			.Type = GetType(System.Int32)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Membership Target Aggregate"
			.Description = "Membership Target Aggregate"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.MinValue = -999999999
			.MaxValue = 999999999
		End With
		.Add(newProp9)

		Dim newProp10 As New StringValuePropertyInfo
		With newProp10
			.Name = "Note"
			.ColumnName = "NOTE"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Note"
			.Description = "Note"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			' Free-text note, limited to 255 characters.
			.MaxLength = 255
		End With
		.Add(newProp10)

		Dim newProp11 As New StringValuePropertyInfo
		With newProp11
			.Name = "AddedBy"
			' Added By and Modified By map to the ADDOPER and MODOPER columns and allow at most 20
			' characters. Only Added By is required.
			.ColumnName = "ADDOPER"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Added By"
			.Description = "Added By"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.MaxLength = 20
		End With
		.Add(newProp11)

		Dim newProp12 As New DateValuePropertyInfo
		With newProp12
			.Name = "AddedOn"
			.ColumnName = "ADDDATE"
			.Type = GetType(System.DateTime)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Added On"
			.Description = "Added On"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			' DateTime.Now is evaluated once, when InitializeSchema runs, so this default is that
			' fixed time and not the time each record is created.
			.DefaultValue = DateTime.Now
		End With
		.Add(newProp12)

		Dim newProp13 As New StringValuePropertyInfo
		With newProp13
			.Name = "ChangedBy"
			.ColumnName = "MODOPER"
			.Type = GetType(System.String)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Modified By"
			.Description = "Modified By"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.MaxLength = 20
		End With
		.Add(newProp13)

		Dim newProp14 As New DateValuePropertyInfo
		With newProp14
			.Name = "ChangedOn"
			.ColumnName = "MODDATE"
			.Type = GetType(System.DateTime)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Modified On"
			.Description = "Modified On"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
		End With
		.Add(newProp14)

		Dim newProp15 As New LongValuePropertyInfo
		With newProp15
			' Required Int64 stored in CONCURRENCY_ID, defaulting to 0 and bounded between 0 and
			' 999999999999.
			.Name = "ConcurrencyId"
			.ColumnName = "CONCURRENCY_ID"
			.Type = GetType(System.Int64)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Concurrency Id"
			.Description = "Concurrency Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.DefaultValue = 0
			.MinValue = CType(0, System.Int64)
			.MaxValue = CType(999999999999, System.Int64)
		End With
		.Add(newProp15)

		Dim newProp16 As New DecimalValuePropertyInfo
		With newProp16
			.Name = "NewAnnualizedDues"
			.ColumnName = "NEW_ANNUALIZED_DUES"
			.Type = GetType(System.Decimal)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "New Annualized Dues"
			.Description = "New Annualized Dues"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.DefaultValue = 0
			' Both dues columns are optional decimals defaulting to 0 and bounded symmetrically by
			' these limits.
			.MinValue = CType(-922337203685478, System.Decimal)
			.MaxValue = CType(922337203685478, System.Decimal)
		End With
		.Add(newProp16)

		Dim newProp17 As New DecimalValuePropertyInfo
		With newProp17
			.Name = "CancelledAnnualizedDues"
			.ColumnName = "CANCELLED_ANNUALIZED_DUES"
			.Type = GetType(System.Decimal)
			.PropertyType = PropertyTypeEnum.PRIMITIVE
			.Caption = "Cancelled Annualized Dues"
			.Description = "Cancelled Annualized Dues"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Read
			.DefaultValue = 0
			.MinValue = CType(-922337203685478, System.Decimal)
			.MaxValue = CType(922337203685478, System.Decimal)
		End With
		.Add(newProp17)
  End With
  ' The schema takes effect only once it is added to the inherited Schemas collection, after all
  ' properties are in place.
  Schemas.Add(objSch)
End Sub

#End Region

#Region "PropertyDescriptors"

  ''' <summary>
  ''' Shared, so descriptors can be read without an instance. It resolves the concrete item type,
  ''' then looks for a public static PropertyDescriptors method, including inherited ones through
  ''' FlattenHierarchy.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
    Dim ItemType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedMembershipMemberHistory))
    Dim Method As System.Reflection.MethodInfo = ItemType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
    If (Method Is Nothing) Then
      ' With no such method, it falls back to the standard TypeDescriptor properties of the item
      ' type.
      Return TypeDescriptor.GetProperties(ItemType)
    Else
      ' Invokes the static method with no target and no arguments, and casts the result to a
      ' PropertyDescriptorCollection.
      Return CType(Method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
    End If
  End Function

#End Region

End Class
End Namespace
