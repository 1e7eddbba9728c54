' Maps the read-only database view USR_OBNORA_VW_PELVINEX_PlanLocations onto a business-object
' collection and its item type. InitializeClass resolves the concrete list and item types through
' App from their interfaces. InitializeSchema describes the view's three columns, with PlanId and
' LocationId forming a two-part key. Callers filter by both key values through Fill, then read
' rows through the indexer, whose items expose the columns as read-only properties via Getter.
' AddNew chains CreateNew, Add and Item, so one call creates, appends and returns a new item.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
<Serializable> _
Public Class UserDefinedObnoraViewPelvinexPlanlocationes
  Inherits CALNENIX.API.Core.BusinessObjectCollection
  Implements IUserDefinedObnoraViewPelvinexPlanlocationes

#Region "Framework"

#Region "Constructors"

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

  Protected Overrides Sub InitializeClass()
    ' Only an empty name is replaced with the class name, so a name passed to the
    ' Name/ParentObject constructor is kept.
    If Me.Name.Length = 0 Then Me.Name = "UserDefinedObnoraViewPelvinexPlanlocationes"
    Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo

    Me._ListInterface = GetType(IUserDefinedObnoraViewPelvinexPlanlocationes)
    ' The concrete types are looked up from the interfaces at runtime, so whatever type App maps
    ' to each interface is the one the collection builds and casts to.
    Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)
    Me._ItemInterface = GetType(IUserDefinedObnoraViewPelvinexPlanlocations)
    Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)
  End Sub

	Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexPlanlocations Implements IUserDefinedObnoraViewPelvinexPlanlocationes.Item
		Get
			' An out-of-range index, negative or too large, yields Nothing rather than an
			' exception, and callers must check for it; with 3 items, index 3 returns Nothing. And
			' evaluates both comparisons, which is harmless here.
			If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexPlanlocations)
			Else
				Return Nothing
			End If

		End Get
	End Property

	Public Overridable Overloads Sub Fill(ByVal PlanId As Long, ByVal LocationId As Long) Implements IUserDefinedObnoraViewPelvinexPlanlocationes.Fill
        ' Reset runs first so conditions left from an earlier query don't combine with these two.
        Filter.Reset()
        ' Values are added as text under the schema property names, not the PLAN_ID/LOCATION_ID
        ' columns; Fill(12, 7) filters PlanId "12" and LocationId "7".
        Filter.Add("PlanId", CStr(PlanId))   'Numeric column.
        Filter.Add("LocationId", CStr(LocationId))   'Numeric column.
        ' The parameterless Fill inherited from the base collection then runs with just these two
        ' conditions.
        Fill()
    End Sub

	Public Overridable Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexPlanlocations) As Integer Implements IUserDefinedObnoraViewPelvinexPlanlocationes.Add
		MyBase.Add(Item)
		' The index is taken as the last position: with two items before, Count becomes 3 and 2 is
		' returned, which AddNew passes straight to Item.
		Return Count - 1
	End Function

	Public Overridable Shadows Function AddNew() As IUserDefinedObnoraViewPelvinexPlanlocations Implements IUserDefinedObnoraViewPelvinexPlanlocationes.AddNew
		' CreateNew builds the item, Add appends it and gives its index, and Item returns it typed
		' by interface.
		Return Item(Add(CreateNew()))
	End Function

	Public Shadows Function CreateNew() As IUserDefinedObnoraViewPelvinexPlanlocations Implements IUserDefinedObnoraViewPelvinexPlanlocationes.CreateNew
		Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewPelvinexPlanlocations)
	End Function

	Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexPlanlocations) Implements IUserDefinedObnoraViewPelvinexPlanlocationes.Remove
		MyBase.Remove(Item)
	End Sub

#End Region

  Protected Overrides Sub InitializeSchema()
    Dim sch As Core.ISchema
    Dim prop1 As Core.LongValuePropertyInfo
    Dim prop As Core.StringValuePropertyInfo

    sch = New Core.Schema()
    sch.Name = Me._ListInterface.FullName()
    sch.ItemCaption = "USR_OBNORA_VW_PELVINEX_PlanLocations"
    sch.TableName = "USR_OBNORA_VW_PELVINEX_PlanLocations"
    ' Marking the schema as a view and every property ReadOnly matches the item class, which has
    ' getters only.
    sch.DatabaseObjectType = Core.DatabaseObjectTypeEnum.View


    prop1 = New Core.LongValuePropertyInfo()
    With prop1
      .Name = "PlanId"
      .ColumnName = "PLAN_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Plan Id"
      .Description = "Plan Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' KeyPosition 1 and 2 make PlanId then LocationId the composite key; LocationName's 0 leaves
      ' it out of the key.
      .KeyPosition = 1
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    sch.Add(prop1)
    prop1 = New Core.LongValuePropertyInfo()
    With prop1
      .Name = "LocationId"
      .ColumnName = "LOCATION_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Location Id"
      .Description = "Location Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    sch.Add(prop1)
    prop = New Core.StringValuePropertyInfo()
    With prop
      .Name = "LocationName"
      .ColumnName = "LOCATION_NAME"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.Persistent
      .Caption = "Location Name"
      .Description = "Location Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
      ' LocationName is the only column not required, and is limited to 50 characters.
      .MaxLength = 50
    End With
    sch.Add(prop)
    Schemas.Add(sch)

  End Sub

	Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
		Dim ocType As Type
		Dim oMethodInfo As System.Reflection.MethodInfo
		ocType = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexPlanlocations))
		' The static method is searched on the concrete item type, including public statics it
		' inherits through FlattenHierarchy; if none is found, TypeDescriptor reads the type's
		' properties instead.
		oMethodInfo = ocType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
		If oMethodInfo Is Nothing Then
			Return TypeDescriptor.GetProperties(ocType)
		Else
			' Invoke gets Nothing as target and arguments because the found method is static and
			' takes none.
			Return CType(oMethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End If
	End Function
End Class

<Serializable> _
Public Class UserDefinedObnoraViewPelvinexPlanlocations
  Inherits Core.BusinessObject
  Implements IUserDefinedObnoraViewPelvinexPlanlocations


#Region "Framework"

#Region "Constructors"

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
    ' This overload passes Nothing for the row, binding the item to its container with no DataRow.
    MyBase.New(Container, Nothing)
  End Sub

  Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As Core.ISchema)
    MyBase.New(Schema)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#End Region

	Public Overridable ReadOnly Property PlanId () As Long Implements IUserDefinedObnoraViewPelvinexPlanlocations.PlanId
		Get
			' Getter looks the value up by schema property name, so these strings must match the
			' Name values set in InitializeSchema.
			Return Getter(Of Long)("PlanId")
		End Get
	End Property

	Public Overridable ReadOnly Property LocationId () As Long Implements IUserDefinedObnoraViewPelvinexPlanlocations.LocationId
		Get
			Return Getter(Of Long)("LocationId")
		End Get
	End Property

	Public Overridable ReadOnly Property LocationName () As String Implements IUserDefinedObnoraViewPelvinexPlanlocations.LocationName
		Get
			Return Getter(Of String)("LocationName")
		End Get
	End Property

End Class
End Namespace
