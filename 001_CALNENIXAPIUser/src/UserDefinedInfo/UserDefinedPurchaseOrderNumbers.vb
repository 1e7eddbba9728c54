' Holds a list of user-defined purchase order number records and describes how they map to the
' USR_PURCHASE_ORDER_NO table. InitializeClass names the collection and resolves the concrete list
' and item types from their interfaces. InitializeSchema registers the column mappings, with five
' properties marked as the key in order. Fill filters on those same five key values before running
' the base fill, and AddNew chains CreateNew, Add and the indexer to return the new item.
' PropertyDescriptors supplies the item type's descriptors, deferring to the item type when it
' offers its own.
Imports CALNENIX
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
#Region "UserDefinedPurchaseOrderNumbers"
  <Serializable()> _
  Public Class UserDefinedPurchaseOrderNumbers
    Inherits BusinessObjectCollection
    Implements IUserDefinedPurchaseOrderNumbers

#Region "Collection Management"
    Public Sub New()
      MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
      MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
      MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeClass()
      ' A non-empty Name is kept; only an empty one receives the default.
      If Me.Name.Length = 0 Then Me.Name = "UserDefinedPurchaseOrderNumbers"
      Me.CALNENIXNamespace = Enumerations.NamespaceEnum.PRD
      _ListInterface = GetType(IUserDefinedPurchaseOrderNumbers)
      ' The concrete list and item types come from [Global].App.GetAPITypeForInterface rather than
      ' being named here, so the interfaces are the only fixed link to the implementing classes.
      _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
      _ItemInterface = GetType(IUserDefinedPurchaseOrderNumber)
      _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
    End Sub
#End Region

#Region "Factory"
    Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedPurchaseOrderNumber Implements IUserDefinedPurchaseOrderNumbers.Item
      Get
        ' Out-of-range indexes return Nothing instead of throwing. With 3 items, indexes 0 to 2
        ' return items and -1 or 3 return Nothing. And (not AndAlso) evaluates both tests, which
        ' does no harm here.
        If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
          Return CType(MyBase.Item(nIndex), IUserDefinedPurchaseOrderNumber)
        End If
        Return Nothing
      End Get
    End Property

    Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal PONumber As String, ByVal POType As String, ByVal BeginDate As DateTime) Implements IUserDefinedPurchaseOrderNumbers.Fill
      ' Reset clears criteria left from an earlier Fill, so only these five values filter the
      ' load; they are the KeyPosition 1 to 5 properties of the schema.
      Filter.Reset()
      Filter.Add("MasterCustomerId", MasterCustomerId)
      ' The filter takes strings, so numbers and dates go through CStr. A SubcustomerId of 5
      ' becomes "5", and BeginDate is formatted with the current culture, with the time left out
      ' when it is midnight.
      Filter.Add("SubcustomerId", CStr(SubcustomerId))
      Filter.Add("PONumber", PONumber)
      Filter.Add("POType", POType)
      Filter.Add("BeginDate", CStr(BeginDate))
      ' Runs the base parameterless Fill with the filter just built.
      Fill()
    End Sub

    Public Overridable Overloads Function Add(ByVal Item As IUserDefinedPurchaseOrderNumber) As Integer Implements IUserDefinedPurchaseOrderNumbers.Add
      MyBase.Add(Item)
      ' Count - 1 is the last position, which AddNew reads back through the indexer; after a third
      ' item is added, Count is 3 and 2 is returned.
      Return Count - 1
    End Function

    Public Overridable Overloads Function AddNew() As IUserDefinedPurchaseOrderNumber Implements IUserDefinedPurchaseOrderNumbers.AddNew
      ' Creates an item, adds it, then returns it by the index from Add, so the caller gets the
      ' item as held by the collection.
      Return Me(Me.Add(Me.CreateNew()))
    End Function

    Public Function CreateNew() As IUserDefinedPurchaseOrderNumber Implements IUserDefinedPurchaseOrderNumbers.CreateNew
      ' BaseCreateNew builds the item without adding it to this collection. AddedOn is then set to
      ' the current time at creation, independent of the schema's DefaultValue, which is fixed
      ' when InitializeSchema runs.
      Dim newItem As IUserDefinedPurchaseOrderNumber = CType(MyBase.BaseCreateNew, IUserDefinedPurchaseOrderNumber)
      newItem.AddedOn = DateTime.Now
      Return newItem
    End Function

    Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedPurchaseOrderNumber) Implements IUserDefinedPurchaseOrderNumbers.Remove
      ' The cast picks the base Remove overload that takes an IBusinessObject.
      MyBase.Remove(CType(Item, IBusinessObject))
    End Sub
#End Region

#Region "Schema"

    ''' <summary>
    ''' Builds the one schema for this list. Each property info maps a property Name, the key the
    ''' item's Getter and Setter use, to a column. KeyPosition 1 to 5 gives the key order, and 0
    ''' marks a non-key column.
    ''' </summary>
    Protected Overloads Overrides Sub InitializeSchema()
      Dim schema As ISchema = New Schema
      ' The schema is named after the full name of the list interface, not the concrete class.
      schema.Name = _ListInterface.FullName
      schema.ItemCaption = "Purchase Order No"
      schema.TableName = "USR_PURCHASE_ORDER_NO"
      schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
'--Properties--

      Dim p As New StringValuePropertyInfo
      With p
        .Name = "MasterCustomerId"
        .ColumnName = "MASTER_CUSTOMER_ID"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Master Customer Id"
        .Description = "Master Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 1
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 12
      End With
      schema.Add(p)

      Dim pi1 As IntegerValuePropertyInfo = New IntegerValuePropertyInfo
      With pi1
        .Name = "SubcustomerId"
        .ColumnName = "SUB_CUSTOMER_ID"
        .Type = GetType(System.Int32)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Sub Customer Id"
        .Description = "Sub Customer Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 2
        .AccessModifier = AccessModifiers.PublicReadOnly
        ' Sub-customer ids are limited to 0 through 999 and default to 0.
        .DefaultValue = 0
        .MinValue = 0
        .MaxValue = 999
      End With
      schema.Add(pi1)

      Dim pi2 As New StringValuePropertyInfo
      With pi2
        .Name = "PONumber"
        .ColumnName = "PO_NUMBER"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "P.O. Number"
        .Description = "P.O. Number"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 3
        .AccessModifier = AccessModifiers.PublicReadOnly
        ' PONumber may hold up to 8000 characters, while MasterCustomerId is limited to 12.
        .MaxLength = 8000
      End With
      schema.Add(pi2)

      ' POType is a code property of type AppCode. The two CodeParameter entries tie it to the
      ' PURCHASE_ORDER_TYPE code type of the USR subsystem.
      Dim pic As New CodePropertyInfo
      With pic
        .Name = "POType"
        .ColumnName = "PO_TYPE"
        .Type = GetType(AppCode)
        .PropertyType = PropertyTypeEnum.Code
        .Caption = "Type"
        .Description = "Type"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 4
        .AccessModifier = AccessModifiers.PublicReadOnly
        .Parameters.Add(New CodeParameter("Subsystem", "USR", False))
        .Parameters.Add(New CodeParameter("Type", "PURCHASE_ORDER_TYPE", False))
      End With
      schema.Add(pic)

      Dim pi3 As New DateValuePropertyInfo
      With pi3
        .Name = "BeginDate"
        .ColumnName = "BEGIN_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Begin Date"
        .Description = "Begin Date"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 5
        .AccessModifier = AccessModifiers.PublicReadOnly
      End With
      schema.Add(pi3)

      Dim pi4 As New DateValuePropertyInfo
      With pi4
        .Name = "EndDate"
        .ColumnName = "END_DATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "End Date"
        .Description = "End Date"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        ' EndDate is optional and not part of the key.
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
      End With
      schema.Add(pi4)

      Dim pi5 As New StringValuePropertyInfo
      With pi5
        .Name = "Comments"
        .ColumnName = "COMMENTS"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Comments"
        .Description = "Comments"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 255
      End With
      schema.Add(pi5)

      ' Of the audit fields, AddedBy and AddedOn are required, while ChangedBy and ChangedOn are
      ' optional.
      Dim pi101 As New StringValuePropertyInfo
      With pi101
        .Name = "AddedBy"
        .ColumnName = "ADDOPER"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Added By"
        .Description = "Added By"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 20
      End With
      schema.Add(pi101)

      Dim pi6 As New DateValuePropertyInfo
      With pi6
        .Name = "AddedOn"
        .ColumnName = "ADDDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Added On"
        .Description = "Added On"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        ' DateTime.Now is read once, when the schema is built, so CreateNew sets AddedOn to the
        ' moment each record is created.
        .DefaultValue = DateTime.Now
      End With
      schema.Add(pi6)

      Dim pi102 As New StringValuePropertyInfo
      With pi102
        .Name = "ChangedBy"
        .ColumnName = "MODOPER"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Modified By"
        .Description = "Modified By"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 20
      End With
      schema.Add(pi102)

      Dim pi103 As New DateValuePropertyInfo
      With pi103
        .Name = "ChangedOn"
        .ColumnName = "MODDATE"
        .Type = GetType(System.DateTime)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Modified On"
        .Description = "Modified On"
        .IsValueType = True
        .IsRequired = False
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
      End With
      schema.Add(pi103)

      ' ConcurrencyId is required, defaults to 0 and is capped at 999999999999; it is not part of
      ' the key.
      Dim pi7 As New LongValuePropertyInfo
      With pi7
        .Name = "ConcurrencyId"
        .ColumnName = "CONCURRENCY_ID"
        .Type = GetType(System.Int64)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Concurrency Id"
        .Description = "Concurrency Id"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .DefaultValue = 0
        .MinValue = 0L
        .MaxValue = 999999999999L
      End With
      schema.Add(pi7)

      ' CurrentFlag is required in the schema, while the item exposes it only as ReadOnly.
      Dim p8 As New StringValuePropertyInfo
      With p8
        .Name = "CurrentFlag"
        .ColumnName = "CURRENT_FLAG"
        .Type = GetType(System.String)
        .PropertyType = PropertyTypeEnum.Standard
        .Caption = "Current Flag"
        .Description = "Current Flag"
        .IsValueType = True
        .IsRequired = True
        .Unicode = False
        .KeyPosition = 0
        .AccessModifier = AccessModifiers.PublicReadOnly
        .MaxLength = 8000
      End With
      schema.Add(p8)

      ' Registers the finished schema in the collection's Schemas.
      Schemas.Add(schema)

    End Sub
#End Region

    Public Shared Function PropertyDescriptors() As ComponentModel.PropertyDescriptorCollection
      ' Shared, so it needs no instance. It resolves the concrete item type and looks on that type
      ' or its base classes (FlattenHierarchy) for a public static PropertyDescriptors method. If
      ' one is found it is invoked with no target and no arguments; if none exists,
      ' TypeDescriptor.GetProperties for that type is used.
      Dim _Type As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedPurchaseOrderNumber))
      Dim _Method As Reflection.MethodInfo = _Type.GetMethod("PropertyDescriptors", _
                                                            Reflection.BindingFlags.Public Or _
                                                            Reflection.BindingFlags.FlattenHierarchy Or _
                                                            Reflection.BindingFlags.Static)
      If _Method Is Nothing Then
        Return ComponentModel.TypeDescriptor.GetProperties(_Type)
      End If
      Return CType(_Method.Invoke(Nothing, Nothing), ComponentModel.PropertyDescriptorCollection)
    End Function

  End Class
#End Region

End Namespace
