' Holds plan status records keyed by master customer, subcustomer, plan and status code, and maps
' each property to a table column. InitializeClass sets the list and item types, and
' InitializeSchema then reads _ListInterface, so the class step has to run first. Fill narrows the
' query with the four key values before loading. CreateNew, Add and AddNew build and append items,
' with AddedOn stamped as each item is created. The shared PropertyDescriptors function hands
' descriptor lookup to the resolved item class when that class offers its own.
Namespace UserDefinedInfo

#Region " Designer Generated Code "
  ''' <summary>
  ''' Collection of plan status entries for table USR_PELVINEX_PLAN_STATUS. Its list and item types
  ''' are resolved through App when the class is initialized, and its column map is built in
  ''' InitializeSchema.
  ''' </summary>
  <Serializable()> _
  Public Class UserDefinedPelvinexPlanStatuses
    Inherits CALNENIX.API.Core.BusinessObjectCollection
    Implements IUserDefinedPelvinexPlanStatuses

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                   ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.new(info, context)

    End Sub

#End Region

#Region " Class Initialization "

    Protected Overrides Sub InitializeClass()
      ' A name already given, for example through the Name and parent constructor, is kept; only
      ' an empty name falls back to the class name.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedPelvinexPlanStatuses"
      Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.clsUSR
      Me._ListInterface = GetType(IUserDefinedPelvinexPlanStatuses)
      ' The list and item types come from interface lookup rather than from GetType of concrete
      ' classes, so the types used later are whatever the lookup returns for each interface.
      Me._ListType = App.GetAPITypeForInterface(_ListInterface)
      Me._ItemInterface = GetType(IUserDefinedPelvinexPlanStatus)
      Me._ItemType = App.GetAPITypeForInterface(_ItemInterface)
    End Sub

#End Region

#Region " Properties "

    Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPelvinexPlanStatus Implements IUserDefinedPelvinexPlanStatuses.Item
      Get
        ' Out-of-range indexes return Nothing instead of throwing; with 3 items, index -1 and
        ' index 3 both return Nothing, while 0 to 2 return items.
        If nIndex >= 0 And nIndex < Me.Items.Count Then
          Return CType(MyBase.Item(nIndex), IUserDefinedPelvinexPlanStatus)
        End If
        Return Nothing
      End Get
    End Property

#End Region

#Region " Methods "

  Public Overridable Overloads Sub Fill( _
                             ByVal MasterCustomerId As String, _
                             ByVal SubcustomerId As Integer, _
                             ByVal PlanId As Long, _
                             ByVal StatusCode As String) Implements IUserDefinedPelvinexPlanStatuses.Fill
      ' Reset runs before the adds so that criteria from an earlier Fill call do not carry into
      ' this one.
      Filter.Reset()        
      Filter.Add("MasterCustomerId", MasterCustomerId)
      ' Numeric keys go into the filter as text; SubcustomerId 7 and PlanId 42 become "7" and
      ' "42".
      Filter.Add("SubcustomerId", CStr(SubcustomerId))
      Filter.Add("PlanId", CStr(PlanId))
      Filter.Add("StatusCode", StatusCode)
      ' The parameterless Fill inherited from the base performs the load with the filter just
      ' built.
      Fill()
    End Sub


    Public Overridable Function Add(ByVal Item As IUserDefinedPelvinexPlanStatus) As Integer Implements IUserDefinedPelvinexPlanStatuses.Add
      MyBase.Add(Item)
      ' Count - 1 after adding names the last position, so for a list that held 2 items the new
      ' one reports index 2; this is the new item's index when the base appends at the end.
      Return Me.Count - 1
    End Function

    Public Overridable Function AddNew() As IUserDefinedPelvinexPlanStatus Implements IUserDefinedPelvinexPlanStatuses.AddNew
      ' CreateNew builds the item, Add appends it and returns an index, and Item reads back the
      ' entry at that index typed as the interface.
      Return Me.Item(Add(CreateNew))
    End Function

    Public Shadows Function CreateNew() As IUserDefinedPelvinexPlanStatus Implements IUserDefinedPelvinexPlanStatuses.CreateNew
      ' CType throws InvalidCastException if BaseCreateNew returns an object not implementing
      ' IUserDefinedPelvinexPlanStatus, so the item type resolved in InitializeClass has to
      ' implement that interface.
      Dim oItem As IUserDefinedPelvinexPlanStatus = CType(MyBase.BaseCreateNew, IUserDefinedPelvinexPlanStatus)
      oItem.AddedOn = System.DateTime.Now
      Return oItem
    End Function

    Public Overridable Sub Remove(ByVal Item As IUserDefinedPelvinexPlanStatus) Implements IUserDefinedPelvinexPlanStatuses.Remove
      MyBase.Remove(Item)
    End Sub

#End Region

#Region " Schema "

    ''' <summary>
    ''' Builds the column map for USR_PELVINEX_PLAN_STATUS. KeyPosition 1 to 4 mark the key columns
    ''' in order, and 0 marks a non-key column.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
      Dim oAddedBy As CALNENIX.API.Core.StringValuePropertyInfo
      Dim oAddedOn As CALNENIX.API.Core.DateValuePropertyInfo
      Dim oChangedBy As CALNENIX.API.Core.StringValuePropertyInfo
      Dim oChangedOn As CALNENIX.API.Core.DateValuePropertyInfo
      Dim oCompletedBy As CALNENIX.API.Core.StringValuePropertyInfo
      Dim oConcurrencyId As CALNENIX.API.Core.LongValuePropertyInfo
      Dim oDateComplete As CALNENIX.API.Core.DateValuePropertyInfo
      Dim oMasterCustomerId As CALNENIX.API.Core.StringValuePropertyInfo
      Dim oSchema As CALNENIX.API.Core.ISchema

      oSchema = New CALNENIX.API.Core.Schema
      ' The schema name comes from _ListInterface, which InitializeClass sets; if it were still
      ' Nothing here, reading FullName would throw NullReferenceException.
      oSchema.Name = _ListInterface.FullName
      oSchema.ItemCaption = "Pelvinex Plan Status"
      oSchema.TableName = "USR_PELVINEX_PLAN_STATUS"
      oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

      'Create property info objects.

      '*** MasterCustomerId
      oMasterCustomerId = New CALNENIX.API.Core.StringValuePropertyInfo
      Dim oPlanId As CALNENIX.API.Core.LongValuePropertyInfo
      Dim oStatusCode As CALNENIX.API.Core.CodePropertyInfo
      Dim oSubcustomerId As CALNENIX.API.Core.IntegerValuePropertyInfo
      Dim oWeight As CALNENIX.API.Core.DecimalValuePropertyInfo
      With oMasterCustomerId
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' This is the leading key column, and Fill filters on it under the same text
        ' "MasterCustomerId", so this Name and that filter key must stay identical.
        .MaxLength = 12
      End With
      oSchema.Add(oMasterCustomerId)

      '*** SubcustomerId
      oSubcustomerId = New CALNENIX.API.Core.IntegerValuePropertyInfo
      With oSubcustomerId
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(Integer)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .DefaultValue = 0
        .MinValue = 0
        ' DefaultValue 0 sits at the low end of the allowed 0 to 999 range.
        .MaxValue = 999
      End With
      oSchema.Add(oSubcustomerId)

      '*** PlanId
      oPlanId = New CALNENIX.API.Core.LongValuePropertyInfo
      With oPlanId
        .Name = "PlanId"
        .ColumnName = "PLAN_ID"
        .Type = GetType(Long)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Plan Id"
        .Description = "Plan Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 3
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .DefaultValue = 0
        .MinValue = 0L
        ' PlanId allows 0 to 999999999999, twelve nines, well inside the Long range.
        .MaxValue = 999999999999L
      End With
      oSchema.Add(oPlanId)

      '*** StatusCode
      oStatusCode = New CALNENIX.API.Core.CodePropertyInfo
      With oStatusCode
        .Name = "StatusCode"
        .ColumnName = "STATUS_CODE"
        ' Unlike the other key columns, StatusCode is typed as AppCode with PropertyType Code,
        ' while Fill still passes its filter value as a plain String.
        .Type = GetType(CALNENIX.API.Core.AppCode)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
        .Caption = "Status Code"
        .Description = "Status Code"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 4
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' These two parameters select the code list, subsystem USR and type PELVINEX_STATUS, that
        ' a status code belongs to.
        .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "PELVINEX_STATUS", False))
      End With
      oSchema.Add(oStatusCode)

      '*** Weight
      oWeight = New CALNENIX.API.Core.DecimalValuePropertyInfo
      With oWeight
        .Name = "Weight"
        .ColumnName = "WEIGHT"
        .Type = GetType(Decimal)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Weight"
        .Description = "Weight"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        ' Weight is optional and outside the key; its bounds of eighteen nines on either side of
        ' zero are held exactly by Decimal.
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .DefaultValue = 0
        .MinValue = -999999999999999999D
        .MaxValue = 999999999999999999D
      End With
      oSchema.Add(oWeight)

      '*** DateComplete
      oDateComplete = New CALNENIX.API.Core.DateValuePropertyInfo
      With oDateComplete
        .Name = "DateComplete"
        .ColumnName = "DATE_COMPLETE"
        .Type = GetType(Date)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Date Complete"
        .Description = "Date Complete"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        ' DateComplete and CompletedBy are both optional, so a status row can hold neither.
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With
      oSchema.Add(oDateComplete)

      '*** CompletedBy
      oCompletedBy = New CALNENIX.API.Core.StringValuePropertyInfo
      With oCompletedBy
        .Name = "CompletedBy"
        .ColumnName = "COMPLETED_BY"
        .Type = GetType(String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Completed By"
        .Description = "Completed By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .MaxLength = 20
      End With
      oSchema.Add(oCompletedBy)

      '*** AddedBy
      oAddedBy = New CALNENIX.API.Core.StringValuePropertyInfo
      With oAddedBy
        .Name = "AddedBy"
        ' The audit columns use database names (ADDOPER, ADDDATE, MODOPER, MODDATE) that differ
        ' from their property names; ColumnName, not Name, ties each property to the table.
        .ColumnName = "ADDOPER"
        .Type = GetType(String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        ' AddedBy is marked required, but CreateNew fills only AddedOn, so a caller adding a
        ' record supplies AddedBy itself.
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .MaxLength = 20
      End With
      oSchema.Add(oAddedBy)

      '*** AddedOn
      oAddedOn = New CALNENIX.API.Core.DateValuePropertyInfo
      With oAddedOn
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(Date)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' DateTime.Now is read once, when InitializeSchema runs, so CreateNew sets AddedOn to each
        ' record's creation time.
        .DefaultValue = System.DateTime.Now
      End With
      oSchema.Add(oAddedOn)

      '*** ChangedBy
      oChangedBy = New CALNENIX.API.Core.StringValuePropertyInfo
      With oChangedBy
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(String)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        .MaxLength = 20
      End With
      oSchema.Add(oChangedBy)

      '*** ChangedOn
      oChangedOn = New CALNENIX.API.Core.DateValuePropertyInfo
      With oChangedOn
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(Date)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        ' ChangedBy and ChangedOn are both optional, so a new row can hold neither.
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
      End With
      oSchema.Add(oChangedOn)

      '*** ConcurrencyId
      oConcurrencyId = New CALNENIX.API.Core.LongValuePropertyInfo
      With oConcurrencyId
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(Long)
        .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadWrite
        ' ConcurrencyId is required, defaults to 0 and shares PlanId's 0 to 999999999999 range.
        .DefaultValue = 0
        .MinValue = 0L
        .MaxValue = 999999999999L
      End With
      oSchema.Add(oConcurrencyId)

      'Add this schema to the collection.
      Me.Schemas.Add(oSchema)
    End Sub

  ''' <summary>
  ''' Shared, so it needs no instance; it reports the properties of the item class, not of this
  ''' collection.
  ''' </summary>
  Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim objMethod As System.Reflection.MethodInfo
    ' Resolving through the interface makes the answer follow whichever class the lookup maps
    ' IUserDefinedPelvinexPlanStatus to.
    Dim objClassType As System.Type = App.GetAPITypeForInterface(GetType(IUserDefinedPelvinexPlanStatus))

    'Get the method.
    objMethod = objClassType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or _
                                       System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

    ' FlattenHierarchy lets the search find a public shared PropertyDescriptors declared on a base
    ' of the item class; looking up by name alone raises AmbiguousMatchException if more than one
    ' such method is found.
    If objMethod Is Nothing Then
      ' Without such a method, TypeDescriptor reflection over the item class supplies the
      ' descriptors.
      Return System.ComponentModel.TypeDescriptor.GetProperties(objClassType)
    Else
      ' Invoke passes no target and no arguments, which fits a shared method with no parameters;
      ' the result is cast to PropertyDescriptorCollection.
      Return CType(objMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End If
  End Function

#End Region

  End Class

#End Region

End Namespace
