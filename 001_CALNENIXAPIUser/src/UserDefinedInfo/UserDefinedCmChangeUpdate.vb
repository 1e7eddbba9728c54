' Maps the rows of table USR_CM_CHANGE_UPDATE to a typed collection and a typed item class. The
' collection describes every column once in InitializeSchema, and its Fill narrows loading to one
' ChangeId and UpdateId pair through the shared Filter. Each item property reads and writes
' through the base Getter and Setter by its schema Name, so a wrapper's string key must match a
' Name in that schema. The concrete list and item types are resolved at run time through App from
' their interfaces, not taken from these classes directly.
#Region "Imports statements"

Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.Shared
#End Region

Namespace UserDefinedInfo
''' <summary>
''' Typed collection of change-update items; the base class holds the items, filter and schemas, and
''' this class supplies typing and the column layout.
''' </summary>
<Serializable()> _
Public Class UserDefinedCmChangeUpdates
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedCmChangeUpdates

#Region "Constructors"
	Public Sub New()
		MyBase.New()        
	End Sub

	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub

	Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

	''' <summary>
	''' Deserialization constructor: the state is restored by the base from the SerializationInfo.
	''' </summary>
	Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
	End Sub
#End Region

	''' <summary>
	''' A Name already given through a constructor is kept; only an empty name gets the default. The
	''' list and item types come from App's mapping for each interface, so creation may yield
	''' whatever type App registers rather than the classes below.
	''' </summary>
	Protected Overrides Sub InitializeClass()
		If Me.Name.Length = 0 Then Me.Name = "UserDefinedCmChangeUpdates"
		Me.CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
		Me._ListInterface = GetType(IUserDefinedCmChangeUpdates)
		Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
		Me._ItemInterface = GetType(IUserDefinedCmChangeUpdate)
		Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
	End Sub

	''' <summary>
	''' An out-of-range index returns Nothing instead of throwing; with 3 items, indexes -1 and 3
	''' both give Nothing, while 0 to 2 return the cast item.
	''' </summary>
	Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCmChangeUpdate Implements IUserDefinedCmChangeUpdates.Item
		Get
			If nIndex >= 0 And nIndex < Me.Items.Count Then
				Return DirectCast(MyBase.Item(nIndex), IUserDefinedCmChangeUpdate)
			Else
				Return Nothing
			End If
		End Get
	End Property

	''' <summary>
	''' Reset first so conditions from an earlier Fill don't pile up, leaving the parameterless Fill
	''' to run with only these two key conditions. The Int64 values are passed as strings, e.g. 42
	''' becomes "42".
	''' </summary>
	Public Overridable Overloads Sub Fill(ByVal ChangeId As Int64, ByVal UpdateId As Int64) Implements IUserDefinedCmChangeUpdates.Fill
		Me.Filter.Reset()
		Me.Filter.Add("ChangeId", CStr(ChangeId))
		Me.Filter.Add("UpdateId", CStr(UpdateId))            
		Me.Fill()
	End Sub

	''' <summary>
	''' Returns the new item's index on the assumption that the base appends at the end: with two
	''' items present, adding one returns 2.
	''' </summary>
	Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCmChangeUpdate) As Integer Implements IUserDefinedCmChangeUpdates.Add
		MyBase.Add(DirectCast(Item, IBusinessObject))
		Return Me.Count - 1
	End Function

	''' <summary>
	''' Chains CreateNew, then Add for the index, then the default indexer, so the caller gets back
	''' the same item that was just appended.
	''' </summary>
	Public Overridable Overloads Function AddNew() As IUserDefinedCmChangeUpdate Implements IUserDefinedCmChangeUpdates.AddNew
		Return Me(Me.Add(Me.CreateNew))
	End Function

	''' <summary>
	''' AddedOn is stamped with local time when the item is created, not when it is saved, which
	''' replaces the schema default for this item.
	''' </summary>
	Public Overloads Function CreateNew() As IUserDefinedCmChangeUpdate Implements IUserDefinedCmChangeUpdates.CreateNew
		Dim NewItem As IUserDefinedCmChangeUpdate = DirectCast(MyBase.BaseCreateNew, IUserDefinedCmChangeUpdate)
		NewItem.AddedOn = System.DateTime.Now
		Return NewItem
	End Function

	Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCmChangeUpdate) Implements IUserDefinedCmChangeUpdates.Remove
		MyBase.Remove(DirectCast(Item, IBusinessObject))
	End Sub

	''' <summary>
	''' Builds the single schema for this collection; its Name reads _ListInterface, so
	''' InitializeClass must have run before this.
	''' </summary>
	Protected Overrides Sub InitializeSchema()
		Dim sch As ISchema = New Schema()
		sch.Name = Me._ListInterface.FullName
		sch.ItemCaption = "Change Update"
		sch.TableName = "USR_CM_CHANGE_UPDATE"
		sch.DatabaseObjectType = DatabaseObjectTypeEnum.Table

		Dim ChangeId As LongValuePropertyInfo
		ChangeId = New LongValuePropertyInfo
		With ChangeId
			.Name = "ChangeId"
			.ColumnName = "CHANGE_ID"
			.Type = GetType(Int64)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Change Id"
			.Description = "Change Id"
			.IsValueType = True
			.IsRequired = True        
			.Unicode = False  
			' ChangeId (position 1) and UpdateId (position 2) together form the key; every other
			' column uses 0, outside the key.
			.KeyPosition = 1
			.AccessModifier = AccessModifiers.PublicGetPublicSet
			.DefaultValue = 0
			.MinValue = 0
			' Caps the value at twelve digits, far below the Int64 range, and MinValue 0 rules out
			' negatives.
			.MaxValue = 999999999999
		End With
		sch.Add(ChangeId)

		Dim UpdateId As LongValuePropertyInfo
		UpdateId = New LongValuePropertyInfo
		With UpdateId
			.Name = "UpdateId"
			.ColumnName = "UPDATE_ID"
			.Type = GetType(Int64)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Update Id"
			.Description = "Update Id"
			.IsValueType = True
			.IsRequired = True        
			.Unicode = False  
			.KeyPosition = 2
			.AccessModifier = AccessModifiers.PublicGetPublicSet
            ' UpdateId is the auto-numbered half of the key, while ChangeId must be supplied by
            ' the caller.
            .IsAutoNumbered = True
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999999999999
		End With
		sch.Add(UpdateId)

		Dim DateStartedProperty As DateValuePropertyInfo
		DateStartedProperty = New DateValuePropertyInfo
		With DateStartedProperty
			.Name = "DateStarted"
			.ColumnName = "DATE_STARTED"
			.Type = GetType(DateTime)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Date Started"
			.Description = "Date Started"
			.IsValueType = True
			.IsRequired = False        
			.Unicode = False  
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.PublicGetPublicSet
		End With
		' DateStarted and DateLive are optional and have no default value.
		sch.Add(DateStartedProperty)

		Dim DateLiveProperty As DateValuePropertyInfo
		DateLiveProperty = New DateValuePropertyInfo
		With DateLiveProperty
			.Name = "DateLive"
			.ColumnName = "DATE_LIVE"
			.Type = GetType(DateTime)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Date Live"
			.Description = "Date Live"
			.IsValueType = True
			.IsRequired = False        
			.Unicode = False  
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.PublicGetPublicSet
		End With
		sch.Add(DateLiveProperty)

		Dim NotesProperty As StringValuePropertyInfo
		NotesProperty = New StringValuePropertyInfo
		With NotesProperty
			.Name = "Notes"
			.ColumnName = "NOTES"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Notes"
			.Description = "Notes"
			.IsValueType = True
			.IsRequired = False        
			.Unicode = False  
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.PublicGetPublicSet
			' Notes holds at most 255 characters and is not Unicode.
			.MaxLength = 255
		End With
		sch.Add(NotesProperty)

		Dim AddedByProperty As StringValuePropertyInfo
		AddedByProperty = New StringValuePropertyInfo
		With AddedByProperty
			.Name = "AddedBy"
			' The property name and column name differ here: Getter and Setter use "AddedBy",
			' while the table column is ADDOPER.
			.ColumnName = "ADDOPER"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Added By"
			.Description = "Added By"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
		    .KeyPosition = 0
			.AccessModifier = AccessModifiers.PublicGetPublicSet
			.MaxLength = 20
		End With
		sch.Add(AddedByProperty)

		Dim DateAddedProperty As DateValuePropertyInfo
		DateAddedProperty = New DateValuePropertyInfo
		With DateAddedProperty
			.Name = "AddedOn"
			.ColumnName = "ADDDATE"
			.Type = GetType(DateTime)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Added On"
			.Description = "Added On"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
		    .KeyPosition = 0
			.AccessModifier = AccessModifiers.PublicGetPublicSet
			' Now is read once, when this schema is built, so the default is the build time and
			' not each row's time; CreateNew sets the per-item value.
			.DefaultValue = System.DateTime.Now
		End With
		sch.Add(DateAddedProperty)

		Dim ModifiedByProperty As StringValuePropertyInfo
		ModifiedByProperty = New StringValuePropertyInfo
		With ModifiedByProperty
			' The property is named ChangedBy but captioned "Modified By" and stored in MODOPER;
			' code must use the Name.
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
			.AccessModifier = AccessModifiers.PublicGetPublicSet
			.MaxLength = 20
		End With
		sch.Add(ModifiedByProperty)

		Dim DateModifiedProperty As DateValuePropertyInfo
		DateModifiedProperty = New DateValuePropertyInfo
		With DateModifiedProperty
			.Name = "ChangedOn"
			.ColumnName = "MODDATE"
			.Type = GetType(DateTime)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Modified On"
			.Description = "Modified On"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
		    .KeyPosition = 0
			.AccessModifier = AccessModifiers.PublicGetPublicSet
		End With
		sch.Add(DateModifiedProperty)

		' ConcurrencyId is required and starts at 0; nothing in this file changes it.
		Dim ConcurrencyId As LongValuePropertyInfo
		ConcurrencyId = New LongValuePropertyInfo
		With ConcurrencyId
			.Name = "ConcurrencyId"
			.ColumnName = "CONCURRENCY_ID"
			.Type = GetType(Int64)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Concurrency Id"
			.Description = "Concurrency Id"
			.IsValueType = True
			.IsRequired = True        
			.Unicode = False  
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.PublicGetPublicSet
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999999999999
		End With
		sch.Add(ConcurrencyId)

		' UpdateType is an associated code rather than a plain column value; its two parameters
		' tie the code to subsystem "USR" and type "CM_UPDATE_TYPE".
		Dim CodeProp As CodePropertyInfo
		CodeProp = New CodePropertyInfo
		With CodeProp
			.Name = "UpdateType"
			.ColumnName = "UPDATE_TYPE"
			.Type = GetType(AppCode)
			.PropertyType = PropertyTypeEnum.AssociatedCodeProperty
			.Caption = "Update Type"
			.Description = "Update Type"
			.IsValueType = True
			.IsRequired = False        
			.Unicode = False  
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.PublicGetPublicSet
			.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
			.Parameters.Add(New CodeParameter("Type", "CM_UPDATE_TYPE", False))
		End With
		sch.Add(CodeProp)

		' Nothing built above takes effect until the schema is registered here.
		Me.Schemas.Add(sch)
	End Sub

    ''' <summary>
    ''' Shadows the base's shared member. It looks for a public shared PropertyDescriptors on the
    ''' resolved item type, with FlattenHierarchy so inherited shared methods count, and calls it
    ''' with no instance or arguments. When none exists it falls back to the reflected properties of
    ''' that type.
    ''' </summary>
    Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
		Dim thisType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedCmChangeUpdate))
		Dim pm As System.Reflection.MethodInfo = thisType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy)
		If pm Is Nothing Then
			Return System.ComponentModel.TypeDescriptor.GetProperties(thisType)
		Else
			Return CType(pm.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End If
	End Function
End Class

''' <summary>
''' One change-update row; each property is a thin wrapper over the base's name-keyed storage.
''' </summary>
<Serializable()> _
Public Class UserDefinedCmChangeUpdate
    Inherits BusinessObject
    Implements IUserDefinedCmChangeUpdate

#Region "Constructors"
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Attaches the item to a collection with no DataRow, as for a new row.
	''' </summary>
	Public Sub New(ByVal Container As IBusinessObjectCollection)
		MyBase.New(Container, Nothing)
	End Sub

	Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
		MyBase.New(Container, Row)
	End Sub

	Public Sub New(ByVal Schema As ISchema)
		MyBase.New(Schema)
	End Sub

	Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
	End Sub
#End Region

#Region "Object Property Wrappers"
	''' <summary>
	''' The string "ChangeId" must equal the schema Name; the same rule holds for every wrapper
	''' below.
	''' </summary>
	Public Overridable Property ChangeId() As Int64 Implements IUserDefinedCmChangeUpdate.ChangeId
		Get
			Return DirectCast(MyBase.Getter("ChangeId"), Int64)
		End Get
		Set(ByVal Value As Int64)
			MyBase.Setter("ChangeId", Value)
		End Set
	End Property

	Public Overridable Property UpdateId() As Int64 Implements IUserDefinedCmChangeUpdate.UpdateId
		Get
			Return DirectCast(MyBase.Getter("UpdateId"), Int64)
		End Get
		Set(ByVal Value As Int64)
			MyBase.Setter("UpdateId", Value)
		End Set
	End Property

	Public Overridable Property DateStarted() As DateTime Implements IUserDefinedCmChangeUpdate.DateStarted
		Get
			Return DirectCast(MyBase.Getter("DateStarted"), DateTime)
		End Get
		Set(ByVal Value As DateTime)
			MyBase.Setter("DateStarted", Value)
		End Set
	End Property

	Public Overridable Property DateLive() As DateTime Implements IUserDefinedCmChangeUpdate.DateLive
		Get
			Return DirectCast(MyBase.Getter("DateLive"), DateTime)
		End Get
		Set(ByVal Value As DateTime)
			MyBase.Setter("DateLive", Value)
		End Set
	End Property

	Public Overridable Property Notes() As String Implements IUserDefinedCmChangeUpdate.Notes
		Get
			Return DirectCast(MyBase.Getter("Notes"), String)
		End Get
		Set(ByVal Value As String)
			MyBase.Setter("Notes", Value)
		End Set
	End Property

	Public Overridable Property AddedBy() As String Implements IUserDefinedCmChangeUpdate.AddedBy
		Get
			Return DirectCast(MyBase.Getter("AddedBy"), String)
		End Get
		Set(ByVal Value As String)
			MyBase.Setter("AddedBy", Value)
		End Set
	End Property

	Public Overridable Property AddedOn() As DateTime Implements IUserDefinedCmChangeUpdate.AddedOn
		Get
			Return DirectCast(MyBase.Getter("AddedOn"), DateTime)
		End Get
		Set(ByVal Value As DateTime)
			MyBase.Setter("AddedOn", Value)
		End Set
	End Property

	Public Overridable Property ChangedBy() As String Implements IUserDefinedCmChangeUpdate.ChangedBy
		Get
			Return DirectCast(MyBase.Getter("ChangedBy"), String)
		End Get
		Set(ByVal Value As String)
			MyBase.Setter("ChangedBy", Value)
		End Set
	End Property

	Public Overridable Property ChangedOn() As DateTime Implements IUserDefinedCmChangeUpdate.ChangedOn
		Get
			Return DirectCast(MyBase.Getter("ChangedOn"), DateTime)
		End Get
		Set(ByVal Value As DateTime)
			MyBase.Setter("ChangedOn", Value)
		End Set
	End Property

	Public Overridable Property ConcurrencyId() As Int64 Implements IUserDefinedCmChangeUpdate.ConcurrencyId
		Get
			Return DirectCast(MyBase.Getter("ConcurrencyId"), Int64)
		End Get
		Set(ByVal Value As Int64)
			MyBase.Setter("ConcurrencyId", Value)
		End Set
	End Property

	''' <summary>
	''' Returns the stored code object, which may be Nothing when no code is set.
	''' </summary>
	Public Overridable Property UpdateType() As ICode Implements IUserDefinedCmChangeUpdate.UpdateType
		Get
			Return DirectCast(MyBase.Getter("UpdateType"), ICode)
		End Get
		Set(ByVal Value As ICode)
			MyBase.Setter("UpdateType", Value)
		End Set
	End Property

	''' <summary>
	''' Exposes UpdateType as its code text: with no code the getter returns an empty string,
	''' otherwise the Code value. The setter finds Value in the list reached through the current
	''' UpdateType, so a code must already be assigned before a string can be set.
	''' </summary>
	Public Overridable Property UpdateTypeString() As String Implements IUserDefinedCmChangeUpdate.UpdateTypeString
		Get
			Dim oCode As ICode = DirectCast(MyBase.Getter("UpdateType"), ICode)
			If oCode Is Nothing Then
				Return String.Empty
			Else
				Return oCode.Code
			End If
		End Get
		Set(ByVal Value As String)
			Me.UpdateType = Me.UpdateType.List.Item(Value).ToCodeObject
		End Set
	End Property
#End Region
End Class
End Namespace
